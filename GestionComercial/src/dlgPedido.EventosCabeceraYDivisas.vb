' Handles the header events of the order dialog: date, return mode and series, discount
' calculation type, early-payment discount, delivery address, representative, tariff and currency.
' Several handlers react to a change by recalculating each non-new grid row with
' CalcularImporteFila and ActualizarComisionFila and then calling CalcularTotal. Tariff and
' currency are linked: a tariff change looks up that tariff's currency and sets cbDivisa. A
' currency change rebuilds the display-currency list and then runs the tariff step again. Several
' handlers return early while the shared BloqueoCalculos flag is set, and amount-changing steps
' push control values into Pedido with ActualizarDatosClase first.
Imports System.ComponentModel
Imports GestionComercial.ModuloComun
Imports TextBoxConFormatoVB
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class dlgPedido
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Función que asigna a una fila de la tabla de detalle de pedidos de salida con la información que muestra
    ''' la fila de los conceptos. Devuelve la fila a añadir en la Tabla de conceptos de los pedidos de salida.
    ''' </summary>
    Private Function AsignarDatosTablaFila(ByRef FilaGrid As DataGridViewRow) As dsAplicacion.DetallePedidoSalidaRow
        ' A new DetallePedidoSalidaDataTable is created only to build a row with the right schema.
        ' The row is never added to it, so the caller receives a detached row that it can add to
        ' its own table or list.
        Dim dtPedidosSalida As New dsAplicacion.DetallePedidoSalidaDataTable
        Dim FilaCargarPedido As dsAplicacion.DetallePedidoSalidaRow = dtPedidosSalida.NewDetallePedidoSalidaRow

        With FilaGrid

            ' NConcepto takes the grid position, so the first row becomes concept 0. The article
            ' number comes from the row Tag rather than from a cell, and numeric cells pass
            ' through TextoNumerico before CDec.
            FilaCargarPedido.NConcepto = .Index
            FilaCargarPedido.NArticulo = CInt(TextoNumerico(CStr(.Tag), Nothing))
            FilaCargarPedido.Referencia = CStr(ExtraeCampo(.Cells(cReferencia.Name).Value))
            FilaCargarPedido.CodBarras = CStr(ExtraeCampo(.Cells(cCodBarras.Name).Value))
            FilaCargarPedido.CodBarras2 = CStr(ExtraeCampo(.Cells(cCodBarras2.Name).Value))
            FilaCargarPedido.ReferenciaCliente = CStr(ExtraeCampo(.Cells(cReferenciaCliente.Name).Value))
            FilaCargarPedido.CodBarrasCliente = CStr(ExtraeCampo(.Cells(cCodBarrasCliente.Name).Value))
            FilaCargarPedido.ReferenciaProveedor = CStr(ExtraeCampo(.Cells(cReferenciaProveedor.Name).Value))
            FilaCargarPedido.CodBarrasProveedor = CStr(ExtraeCampo(.Cells(cCodBarrasProveedor.Name).Value))
            FilaCargarPedido.Concepto = CStr(ExtraeCampo(.Cells(cArticulo.Name).Value))
            FilaCargarPedido.Color = CStr(ExtraeCampo(.Cells(cColor.Name).Value))
            FilaCargarPedido.Talla = CStr(ExtraeCampo(.Cells(cTalla.Name).Value))
            FilaCargarPedido.Cantidad = CDec(TextoNumerico(CStr(.Cells(cCantidad.Name).Value)))
            FilaCargarPedido.CantidadPreparar = CDec(TextoNumerico(CStr(.Cells(cCantidadPreparar.Name).Value)))
            FilaCargarPedido.CantidadReservada = CDec(TextoNumerico(CStr(.Cells(cCantidadReservada.Name).Value)))
            FilaCargarPedido.CantidadServida = CDec(TextoNumerico(CStr(.Cells(cCantidadServida.Name).Value)))
            FilaCargarPedido.NMedida = CStr(ExtraeCampo(.Cells(CMedida.Name).Value))
            FilaCargarPedido.CantidadMedida = CDec(TextoNumerico(CStr(.Cells(cCantidadMedida.Name).Value)))
            FilaCargarPedido.Dto = CDec(TextoNumerico(CStr(.Cells(cDto.Name).Value)))
            FilaCargarPedido.Dto2 = CDec(TextoNumerico(CStr(.Cells(cDto2.Name).Value)))
            FilaCargarPedido.Precio = CDec(TextoNumerico(CStr(.Cells(cPrecio.Name).Value)))
            FilaCargarPedido.Importe = CDec(TextoNumerico(CStr(.Cells(cImporte.Name).Value)))
            FilaCargarPedido.ImporteConDto1 = CDec(TextoNumerico(CStr(.Cells(cImporteConDto1.Name).Value)))
            FilaCargarPedido.PrecioDivisa = CDec(TextoNumerico(CStr(.Cells(cPrecioDivisa.Name).Value)))
            FilaCargarPedido.ImporteDivisa = CDec(TextoNumerico(CStr(.Cells(cImporteDivisa.Name).Value)))
            FilaCargarPedido.ImporteConDto1Divisa = CDec(TextoNumerico(CStr(.Cells(cImporteConDto1Divisa.Name).Value)))
            FilaCargarPedido.NombreTipoIva = CStr(ExtraeCampo(.Cells(cTipoIva.Name).Value))
            FilaCargarPedido.NTipoIva = CStr(ExtraeCampo(.Cells(cNTipoIva.Name).Value))
            FilaCargarPedido.PorcentajeComision = CDec(TextoNumerico(CStr(.Cells(cPorcCom.Name).Value)))
            FilaCargarPedido.ValorComision = CDec(TextoNumerico(CStr(.Cells(cValCom.Name).Value)))
            FilaCargarPedido.NMotivoDevolucion = CInt(.Cells(cNMotivoDevolucion.Name).Value)
            FilaCargarPedido.NombreMotivoDevolucion = CStr(ExtraeCampo(.Cells(cMotivoDevolucion.Name).Value))

            ' Coste is converted with CDbl straight from the cell, unlike the other amounts. The
            ' offer flag passes False as the second argument to ExtraeCampo.
            FilaCargarPedido.Coste = CDbl(.Cells(cCoste.Name).Value)
            FilaCargarPedido.PrecioTarifa = CDec(TextoNumerico(CStr(.Cells(cPrecioTarifa.Name).Value)))
            FilaCargarPedido.PrecioOfertaTarifa = CDec(TextoNumerico(CStr(.Cells(cPrecioOfertaTarifa.Name).Value)))
            FilaCargarPedido.OfertaActivaTarifa = CBool(ExtraeCampo(.Cells(cOfertaActivaTarifa.Name).Value, False))

            ' The row's grid error text is copied with the data, so the receiver also gets any
            ' error shown in the grid.
            FilaCargarPedido.ErrorTextDataGrid = .ErrorText
        End With

        Return FilaCargarPedido

    End Function

    ''' <summary>
    ''' The Tag holds the date seen the last time focus left the control. When priority control is
    ''' on, the availability button turns LightCoral in two cases: the date differs from that stored
    ''' value, or nothing was stored yet, as on the first exit. The Tag is then updated, so the same
    ''' date does not flag again.
    ''' </summary>
    Private Sub dtFecha_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtFecha.LostFocus
        'Cuando nos preguntan por la disponibilidad es posible que la fecha de entrega haya cambiado.
        Dim CambiosFecha As Boolean

        If Aplicacion.ControlarPrioridadPedidos Then
            CambiosFecha = False
            If dtFecha.Tag IsNot Nothing Then
                If CDate(dtFecha.Tag) <> dtFecha.Value Then
                    CambiosFecha = True
                End If
            Else
                CambiosFecha = True
            End If
            If CambiosFecha Then
                btnRevisarDisponibilidad.BackColor = Color.LightCoral
            End If
            dtFecha.Tag = dtFecha.Value
        End If
    End Sub

    Private Sub dtFecha_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtFecha.ValueChanged
        ' Every date change rebuilds the order code.
        ActualizarCodigoPedido()

    End Sub

    Private Sub cbMotivoDevolucionDefecto_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMotivoDevolucionDefecto.SelectedIndexChanged
        ' The chosen default reason becomes the NullValue of the reason column, so cells without a
        ' value display it. A SelectedIndex of -1 leaves the previous text in place.
        If cbMotivoDevolucionDefecto.SelectedIndex >= 0 Then
            cMotivoDevolucion.DefaultCellStyle.NullValue = cbMotivoDevolucionDefecto.Text
        End If
    End Sub
    Private Sub ckDevolucion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckDevolucion.CheckedChanged
        ' Switching return mode on shows the reason panel and column. For a new order (empty
        ' NPedidoCargar), or when dtPresupuestos is Nothing, it selects the series whose text
        ' exactly equals SerieDevolucion. If no series is selected after that, the user is warned
        ' and the first series is used.
        If ckDevolucion.Checked Then
            PanelMotivoDevolucionDefecto.Visible = True
            cMotivoDevolucion.Visible = True
            If NPedidoCargar = "" Or IsNothing(dtPresupuestos) Then
                cbSerie.SelectedIndex = cbSerie.FindStringExact(SerieDevolucion)
            End If
            If cbSerie.SelectedIndex < 0 Then
                MsgBox("No se encuentra la serie de devoluciones en las series de pedidos.", MsgBoxStyle.Exclamation)
                If cbSerie.Items.Count > 0 Then
                    cbSerie.SelectedIndex = 0
                End If
            End If
        Else
            ' Switching return mode off hides the reason controls and moves the series away from
            ' the return series.
            PanelMotivoDevolucionDefecto.Visible = False
            cMotivoDevolucion.Visible = False
            If cbSerie.Items.Count > 0 Then
                ' When an existing order is being edited, its series is the first character of its
                ' number. For example, "A123" gives "A": that series is selected, or index 0 if it
                ' is not found. If that character equals SerieDevolucion, index 0 is chosen
                ' instead.
                If Pedido.NPedidoModificando <> "" Then
                    If Mid(Pedido.NPedidoModificando, 1, 1) = SerieDevolucion Then
                        cbSerie.SelectedIndex = 0
                    Else
                        cbSerie.SelectedIndex = cbSerie.FindStringExact(Mid(Pedido.NPedidoModificando, 1, 1))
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

    Private Sub cbTipoCalculoDescuentos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoCalculoDescuentos.SelectedIndexChanged
        Dim FilaGrid As DataGridViewRow

        ' The control state is refreshed before any amounts are recomputed. Each non-new row is
        ' then recalculated in the currently displayed currency (Pedido.VisualizarDivisaEmpresa)
        ' and its commission updated, and the order total is recalculated last.
        EstadoControlesValoraciones()


        For Each FilaGrid In dgConceptos.Rows
            If Not FilaGrid.IsNewRow Then
                CalcularImporteFila(FilaGrid.Index, Pedido.VisualizarDivisaEmpresa)
                ActualizarComisionFila(FilaGrid.Index)
            End If
        Next

        CalcularTotal()

    End Sub


    Private Sub btnRiesgoCliente_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRiesgoCliente.Click

        ' Risk is only shown when a customer number is present.
        If txtNCliente.Text <> "" Then
            clsCliente.MostrarRiesgoCliente(txtNCliente.Text)
        End If


    End Sub

    Private Sub txtDtoPPago_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtDtoPPago.TextChanged

        Dim FilaGrid As DataGridViewRow

        ' The total is recomputed first, and then each non-new row's commission is updated. This
        ' is the reverse of the row-then-total order used when the discount type changes.
        FormatoTextBox(sender, 5)
        CalcularTotal()
        For Each FilaGrid In dgConceptos.Rows
            If Not FilaGrid.IsNewRow Then
                ActualizarComisionFila(FilaGrid.Index)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Botón que asigna un modtivo de devolución por defecto a las filas de la tabla
    ''' </summary>
    Private Sub btnAsignarMotivoDevolucionDetalle_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAsignarMotivoDevolucionDetalle.Click
        Dim FilaGrid As DataGridViewRow

        For Each FilaGrid In dgConceptos.Rows
            ' Only rows whose Tag yields a positive article number receive the default reason.
            ' Both the code (SelectedValue) and the displayed text are written, so the two cells
            ' stay consistent.
            If CInt(TextoNumerico(CStr(FilaGrid.Tag))) > 0 Then
                FilaGrid.Cells(cNMotivoDevolucion.Name).Value = cbMotivoDevolucionDefecto.SelectedValue
                FilaGrid.Cells(cMotivoDevolucion.Name).Value = cbMotivoDevolucionDefecto.Text
            End If
        Next

    End Sub

#Region "Variables Globales"

    ''' <summary>
    ''' An empty value is treated by ckDevolucion_CheckedChanged as a new order when it picks the
    ''' return series.
    ''' </summary>
    Public NPedidoCargar As String

#End Region


    Private Sub btnGenerarPedidoProveedor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGenerarPedidoProveedor.Click
        Dim dlgGenerarPedidos As dlgGenerarPedidosProveedor
        Dim i As Integer
        Dim FilaCopiarPedido As dsAplicacion.DetallePedidoSalidaRow


        ' ActualizarDatosClase runs first, so the supplier-order dialog receives a Pedido that
        ' matches the current controls. Each non-new row is then converted to a detached
        ' DetallePedidoSalidaRow and added to FilasConceptos before the modal dialog opens. The
        ' dialog is disposed after it closes.
        ActualizarDatosClase()

        dlgGenerarPedidos = New dlgGenerarPedidosProveedor

        dlgGenerarPedidos.Owner = Me

        dlgGenerarPedidos.Pedido = Pedido

        For i = 0 To dgConceptos.Rows.Count - 1
            If Not dgConceptos.Rows(i).IsNewRow Then
                FilaCopiarPedido = AsignarDatosTablaFila(dgConceptos.Rows(i))
                dlgGenerarPedidos.FilasConceptos.Add(FilaCopiarPedido)
            End If
        Next

        dlgGenerarPedidos.ShowDialog()
        dlgGenerarPedidos.Dispose()
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtCliente.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub cbDirecciones_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbDirecciones.SelectedIndexChanged
        ' While BloqueoCalculos is set, selection changes do not reload the address fields.
        If BloqueoCalculos = True Then
            Exit Sub
        End If
        CargarDireccionEntregaCliente()
    End Sub

    Private Sub CargarDireccionEntregaCliente()

        Dim strDireccion As clsCliente.strDireccionEntrega


        ' Loads the selected delivery address for the current customer number. Each part
        ' overwrites the matching text box, including delivery notes, replacing anything typed
        ' there.
        strDireccion = clsCliente.CargarDireccionEntregaCliente(txtNCliente.Text, CStr(cbDirecciones.SelectedValue))


        txtDireccion.Text = strDireccion.Direccion
        txtCodPostal.Text = strDireccion.CPostal
        txtPoblacion.Text = strDireccion.Poblacion
        txtProvincia.Text = strDireccion.Provincia
        txtPais.Text = strDireccion.Pais
        txtObservacionesEnvio.Text = strDireccion.ObservacionesEnvio
    End Sub

    ''' <summary>
    ''' Selector del represente asignado al pedido.
    ''' </summary>
    Private Sub btnBuscarRepresentante_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBuscarRepresentante.Click
        Dim dlgBuscar As dlgBuscador


        ' Opens the representative search modally. An empty Codigo means nothing was chosen and
        ' the current representative is kept; otherwise the combo is set by value.
        dlgBuscar = New dlgBuscador
        dlgBuscar.Owner = Me

        dlgBuscar.TipoBuscador = dlgBuscador.Buscadores.Representantes


        dlgBuscar.ShowDialog()

        If dlgBuscar.Codigo <> "" Then
            cbRepresentante.SelectedValue = dlgBuscar.Codigo
        End If
        dlgBuscar.Dispose()


    End Sub

    Private Sub cbDivisa_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbDivisa.SelectedIndexChanged
        If BloqueoCalculos = True Then
            Exit Sub
        End If
        ' The currency is applied to Pedido first, and then the tariff step reprices the rows.
        ' That step can itself set cbDivisa from the tariff's stored currency.
        CambioDivisa()

        CambioTarifaDivisa()

    End Sub

    Private Sub CambioDivisa()

        Dim ClaseDivisa As clsDivisa
        Dim i As Integer
        Dim LastIndexVisualizacionDivisa As Integer

        ' The selected currency's number, name and symbol are copied into Pedido. The display
        ' combo is then rebuilt, always with the company currency as its first entry.
        ClaseDivisa = New clsDivisa(CStr(cbDivisa.SelectedValue))

        If ClaseDivisa.NDivisa <> ClaseDivisa.NDivisaModificando Then
            ClaseDivisa = New clsDivisa(CStr(0))
        End If

        Pedido.NDivisa = ClaseDivisa.NDivisa
        Pedido.Divisa = ClaseDivisa.Nombre
        Pedido.SimboloDivisa = ClaseDivisa.Simbolo

        If cbDivisa.SelectedValue = 0 Then
            ' For currency 0 the conversion factor is forced to 1, and the company currency is the
            ' only display option.
            txtFactorConversion.Text = "1"
            cbVisualizacionDivisa.Items.Clear()
            cbVisualizacionDivisa.Items.Add(Aplicacion.DatosEmpresa.NombreDivisa)
            cbVisualizacionDivisa.Text = cbDivisa.Text
            cbVisualizacionDivisa.SelectedIndex = 0

        Else
            ' The previous item count and selection are saved before the list is cleared. If two
            ' entries existed, the earlier choice is restored. Otherwise, as on the first switch
            ' to a foreign currency, the foreign currency at index 1 is selected. For example,
            ' moving between two foreign currencies while the company currency is displayed keeps
            ' index 0.
            i = cbVisualizacionDivisa.Items.Count
            LastIndexVisualizacionDivisa = cbVisualizacionDivisa.SelectedIndex

            cbVisualizacionDivisa.Items.Clear()
            cbVisualizacionDivisa.Items.Add(Aplicacion.DatosEmpresa.NombreDivisa)
            If cbDivisa.SelectedValue > 0 Then
                cbVisualizacionDivisa.Items.Add(cbDivisa.Text)
                If i > 1 Then
                    cbVisualizacionDivisa.SelectedIndex = LastIndexVisualizacionDivisa
                Else
                    cbVisualizacionDivisa.SelectedIndex = 1
                End If
            Else
                cbVisualizacionDivisa.SelectedIndex = 0

            End If


        End If


    End Sub

    Private Sub CambioTarifaDivisa()

        Dim dtDatosTarifa As DataTable
        Dim FilaGrid As DataGridViewRow
        Dim ClaseArticulo As clsDatosArticulo

        ' Only tariff 0 leaves the currency editable; any other tariff fixes it. The currency is
        ' read from GruposTarifas or Tarifas depending on FuncionamientoGruposTarifas, with
        ' apostrophes in the key doubled. When no row is found, cbDivisa keeps its current value.
        If cbTarifas.SelectedValue = 0 Then
            cbDivisa.Enabled = True
        Else
            cbDivisa.Enabled = False
        End If

        dtDatosTarifa = New DataTable
        If Aplicacion.FuncionamientoGruposTarifas Then
            ConsultaSQL("SELECT NDivisa FROM GruposTarifas WHERE NGrupo='" & Convert.ToString(cbTarifas.SelectedValue).Replace("'", "''") & "'", dtDatosTarifa)
        Else
            ConsultaSQL("SELECT NDivisa FROM Tarifas WHERE NTarifa='" & Convert.ToString(cbTarifas.SelectedValue).Replace("'", "''") & "'", dtDatosTarifa)
        End If

        If dtDatosTarifa.Rows.Count > 0 Then
            cbDivisa.SelectedValue = ExtraeCampo(dtDatosTarifa.Rows(0).Item("NDivisa"), 0)
        Else    ''No existe la divisa
        End If


        'Me necesitamos recargar los precios para la divisa con respecto al 
        If dgConceptos.Rows.Count > 1 Then
            ' Each non-new row is looked up again by the reference in its cell, using an
            ' EmpiezaPor search for the current customer.
            For Each FilaGrid In dgConceptos.Rows
                If Not FilaGrid.IsNewRow Then

                    ClaseArticulo = New clsDatosArticulo

                    ' The selected value is passed either as the tariff or as the tariff group,
                    ' depending on FuncionamientoGruposTarifas, with an empty string in the other
                    ' position.
                    ClaseArticulo.CargarDatosDesdeColumna(CStr(FilaGrid.Cells(cReferencia.Name).Value), clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.EmpiezaPor, "", "", "", "", txtNCliente.Text, _
                                                      "", CStr(IIf(Aplicacion.FuncionamientoGruposTarifas = False, cbTarifas.SelectedValue, "")), _
                                                      False, CStr(IIf(Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, "")), "")


                    If ClaseArticulo.NArticulo > 0 Then
                        'Poner valores de la ficha con el NEActo de la operacion correspondiente
                        AsignarDatosFilaConceptos(FilaGrid.Index, ClaseArticulo, "", cReferencia.Name)
                    End If
                    ' The amount is recalculated with False as the second argument, and the
                    ' commission is refreshed for every non-new row, whether or not an article was
                    ' found.
                    CalcularImporteFila(FilaGrid.Index, False)
                    ActualizarComisionFila(FilaGrid.Index)
                End If
            Next
            ' The total is computed once, after all rows have been repriced.
            CalcularTotal()
        End If

    End Sub


    Private Sub cbTarifas_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbTarifas.SelectedIndexChanged
        If BloqueoCalculos = True Then
            Exit Sub
        End If

        ' A tariff change goes straight to the currency and repricing step.
        CambioTarifaDivisa()

    End Sub

    Private Sub txtFactorConversion_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtFactorConversion.TextChanged
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub cbVisualizacionDivisa_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbVisualizacionDivisa.SelectedIndexChanged
        CambioVisualizacionDivisa()
    End Sub

    Private Sub CambioVisualizacionDivisa()
        ' Foreign-currency display applies only when the second entry is selected and the order
        ' has a currency above 0; otherwise amounts are shown in the company currency. The flag
        ' and control states are updated even while BloqueoCalculos is set; only the round trip
        ' below is skipped.
        If cbVisualizacionDivisa.SelectedIndex > 0 And Pedido.NDivisa > 0 Then
            Pedido.VisualizarDivisaEmpresa = False
        Else
            Pedido.VisualizarDivisaEmpresa = True
        End If
        EstadoControlesValoraciones()

        If BloqueoCalculos Then
            Exit Sub
        End If


        ' Control values are first saved into Pedido, and then the controls are refreshed from it
        ' in the newly chosen display currency.
        ActualizarDatosClase()

        ActualizarDatosControles()


    End Sub

    Private Sub txtFactorConversion_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles txtFactorConversion.Validating

        ' A factor of zero or less cancels validation, which in WinForms keeps focus in the box
        ' until a positive value is entered.
        If CDec(TextoNumerico(txtFactorConversion.Text)) <= 0 Then
            MsgBox("Debe especificar el factor de conversión de la divisa especificada", MsgBoxStyle.Information)
            e.Cancel = True
        Else
            If BloqueoCalculos = True Then
                Exit Sub
            End If
            ActualizarDatosClase()

            ' FORZAMOS QUE SE ACTUALIZARÁN LOS VENCIMIENTOS, ya que si no hay conversidad entre el divisa del documento
            ' y el de la empresa, el pedido siempre genera vencimientos incluso a petición del cliente, y según el importe total de la divisa del documento
            ' se pueden producir excepciones. según cual sea el total importos del pedido.
            ' Esto corrgirá el posible error.
            If Pedido.Total <> ExtraeCampo(Pedido.dtVencimientos.Compute("sum(Total)", ""), 0) Then
                Pedido.GenerarVencimientos()
            End If

            ActualizarDatosControles()
        End If


    End Sub


    Private Sub ToolStrip1_ItemClicked(ByVal sender As Object, ByVal e As ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub
End Class
