' Fills, recalculates and checks the rows of the dgConceptos order-lines grid, and adds and
' deletes rows in it. AsignarDatosFilaConceptos copies an article's data into a row, then runs the
' amount and commission calculations for that row. Each calculation helper makes the same round
' trip: AsignarDatosTablaFila turns the grid row into a DetallePedidoSalidaRow, a shared
' clsPedidoSalida method changes that row, and AsignarDatosFilaTabla writes the result back to the
' grid. The stock check adds up every line of Pedido.dtDetallePedido that has the same article,
' size and colour, so ActualizarDatosClase must bring that table up to date before the check runs.
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports ModuloComun
Imports GestionComercial.ModuloImportacion
Imports System.Math
Imports iTextSharp.text.pdf


Partial Public Class dlgPedido
    Inherits Form

    ''' <summary>
    ''' The row's Tag keeps the article number. Cantidad is written only when it is numeric, so the
    ''' default empty argument leaves the quantity already in the row untouched.
    ''' </summary>
    Private Sub AsignarDatosFilaConceptos(ByVal Fila As Integer, ByVal DatosArticulo As clsDatosArticulo, Optional ByVal Cantidad As String = "", Optional ByVal ColumnaOrigen As String = "")
        dgConceptos.Rows(Fila).Tag = DatosArticulo.NArticulo
        dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = DatosArticulo.Referencia
        dgConceptos.Rows(Fila).Cells(cArticulo.Name).Value = DatosArticulo.Nombre
        If IsNumeric(Cantidad) Then dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value = Cantidad
        ' Size and colour are overwritten only when the article lookup was filtered by them;
        ' otherwise the row keeps the values the user had.
        If DatosArticulo.TallaFiltrada Then dgConceptos.Rows(Fila).Cells(cTalla.Name).Value = DatosArticulo.Talla
        If DatosArticulo.ColorFiltrado Then dgConceptos.Rows(Fila).Cells(cColor.Name).Value = DatosArticulo.Color

        ' If the row's size and colour are not a valid combination for the article, each one that
        ' was not filtered falls back to the article's own value. If they are valid but differ
        ' from the loaded data, the article is reloaded for that exact combination so its prices
        ' match. The tariff goes in either the plain-tariff or the group-tariff argument,
        ' depending on Aplicacion.FuncionamientoGruposTarifas; the other one is passed empty.
        If Not clsDatosArticulo.ExisteCombinacion(DatosArticulo.NArticulo, dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows(Fila).Cells(cColor.Name).Value) Then
            If Not DatosArticulo.TallaFiltrada Then dgConceptos.Rows(Fila).Cells(cTalla.Name).Value = DatosArticulo.Talla
            If Not DatosArticulo.ColorFiltrado Then dgConceptos.Rows(Fila).Cells(cColor.Name).Value = DatosArticulo.Color
        ElseIf dgConceptos.Rows(Fila).Cells(cTalla.Name).Value <> DatosArticulo.Talla Or
            dgConceptos.Rows(Fila).Cells(cColor.Name).Value <> DatosArticulo.Color Then
            DatosArticulo.CargarDatosDesdeColumna(DatosArticulo.NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows(Fila).Cells(cColor.Name).Value, "", "", txtNCliente.Text, "", IIf(Aplicacion.FuncionamientoGruposTarifas, "", cbTarifas.SelectedValue), False, IIf(Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), "")
        End If
        dgConceptos.Rows(Fila).Cells(cReferencia.Name).ToolTipText = DatosArticulo.InformacionArticulo
        dgConceptos.Rows(Fila).Cells(cCodBarras.Name).Value = DatosArticulo.CodBarras
        dgConceptos.Rows(Fila).Cells(cCodBarras2.Name).Value = DatosArticulo.CodBarras2

        dgConceptos.Rows(Fila).Cells(cReferenciaCliente.Name).Value = DatosArticulo.ReferenciaCliente
        dgConceptos.Rows(Fila).Cells(cCodBarrasCliente.Name).Value = DatosArticulo.CodBarrasCliente
        dgConceptos.Rows(Fila).Cells(cReferenciaProveedor.Name).Value = DatosArticulo.ReferenciaProveedor
        dgConceptos.Rows(Fila).Cells(cCodBarrasProveedor.Name).Value = DatosArticulo.CodBarrasProveedor
        dgConceptos.Rows(Fila).Cells(cArticulo.Name).ToolTipText = DatosArticulo.InformacionArticulo
        dgConceptos.Rows(Fila).Cells(cTalla.Name).ToolTipText = DatosArticulo.InformacionTallas
        dgConceptos.Rows(Fila).Cells(cColor.Name).ToolTipText = DatosArticulo.InformacionColores
        dgConceptos.Rows(Fila).Cells(CMedida.Name).ToolTipText = DatosArticulo.InformacionMedidas
        ' Measure priority: a measure from the filter wins. Otherwise a measure already in the
        ' cell is kept if it exists for the combination, and its quantity is looked up. Failing
        ' both, the article's default sale measure and its quantity are used.
        If DatosArticulo.MedidaFiltrada Then
            dgConceptos.Rows(Fila).Cells(CMedida.Name).Value = DatosArticulo.NMedida
            dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value = CStr(DatosArticulo.CantidadMedida)
        ElseIf clsDatosArticulo.ExisteMedida(DatosArticulo.NArticulo, dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows(Fila).Cells(cColor.Name).Value, dgConceptos.Rows(Fila).Cells(CMedida.Name).Value) Then
            dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value = clsDatosArticulo.CantidadMedidaCombinacion(DatosArticulo.NArticulo,
                                                dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows(Fila).Cells(cColor.Name).Value, dgConceptos.Rows(Fila).Cells(CMedida.Name).Value)
        Else
            dgConceptos.Rows(Fila).Cells(CMedida.Name).Value = DatosArticulo.NMedidaVentaDefecto
            dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value = DatosArticulo.CantidadMedidaVentaDefecto
        End If

        Dim CantidadMedida As Decimal
        ' With a currency selected, the price is the per-unit price times the measure quantity,
        ' divided by the conversion factor. For example, 10 × 6 / 2 = 30. When the factor is not
        ' positive, cPrecio is left unchanged. Without a currency the price is not divided by the
        ' factor.
        If cbDivisa.SelectedValue > 0 Then
            If TextoNumerico(txtFactorConversion.Text, "1", , False) > 0 Then
                dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = (DatosArticulo.PrecioVenta * CDec(TextoNumerico(dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value, "1", , False)) / CDec(TextoNumerico(txtFactorConversion.Text, "1", , False))).ToString(Aplicacion.Decimales.DecimCompra)
            End If
        Else
            dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = (DatosArticulo.PrecioVenta * CDec(TextoNumerico(dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value, "1", , False))).ToString(Aplicacion.Decimales.DecimCompra)
        End If
        CantidadMedida = TextoNumerico(dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value, "1", , False)

        ' These prices are all scaled by the measure quantity and use no conversion factor. For
        ' example, a sale price of 10 with a measure quantity of 6 gives 60 in cPrecioDivisa.
        dgConceptos.Rows(Fila).Cells(cPrecioDivisa.Name).Value = (DatosArticulo.PrecioVenta * CantidadMedida).ToString(Aplicacion.Decimales.DecimCompra)
        dgConceptos.Rows(Fila).Cells(cPrecioTarifa.Name).Value = (DatosArticulo.PrecioVentaSinOferta * CantidadMedida).ToString(Aplicacion.Decimales.DecimCompra)
        dgConceptos.Rows(Fila).Cells(cPrecioOfertaTarifa.Name).Value = (DatosArticulo.PrecioVentaOferta * CantidadMedida).ToString(Aplicacion.Decimales.DecimCompra)
        dgConceptos.Rows(Fila).Cells(cOfertaActivaTarifa.Name).Value = DatosArticulo.OfertaActiva
        ' Both price cells are reset when there is no offer, so a row reused for another article
        ' does not keep the coral highlight or the tooltip.
        If DatosArticulo.OfertaActiva Then
            dgConceptos.Rows(Fila).Cells(cPrecio.Name).Style.BackColor = Color.Coral
            dgConceptos.Rows(Fila).Cells(cPrecioDivisa.Name).Style.BackColor = Color.Coral
            dgConceptos.Rows(Fila).Cells(cPrecio.Name).ToolTipText = "Oferta Activa"
            dgConceptos.Rows(Fila).Cells(cPrecioDivisa.Name).ToolTipText = "Oferta Activa"
        Else
            dgConceptos.Rows(Fila).Cells(cPrecio.Name).Style.BackColor = Nothing
            dgConceptos.Rows(Fila).Cells(cPrecioDivisa.Name).Style.BackColor = Nothing
            dgConceptos.Rows(Fila).Cells(cPrecio.Name).ToolTipText = Nothing
            dgConceptos.Rows(Fila).Cells(cPrecioDivisa.Name).ToolTipText = Nothing
        End If
        ' Cost is the article's PrecioEscandallado times the measure quantity, rounded to the same
        ' decimals as the prices.
        dgConceptos.Rows(Fila).Cells(cCoste.Name).Value = (DatosArticulo.PrecioEscandallado * CDec(TextoNumerico(dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value, "1", , False))).ToString(Aplicacion.Decimales.DecimCompra)
        ' The customer's default discounts are filled in only when the cell holds no numeric
        ' value, so discounts already typed into the row are kept.
        If Not IsNumeric(ExtraeCampo(dgConceptos.Rows(Fila).Cells(cDto.Name).Value, , "dd/MM/yy")) Then dgConceptos.Rows(Fila).Cells(cDto.Name).Value = Pedido.DescuentoDefectoCliente
        If Not IsNumeric(ExtraeCampo(dgConceptos.Rows(Fila).Cells(cDto2.Name).Value, , "dd/MM/yy")) Then dgConceptos.Rows(Fila).Cells(cDto2.Name).Value = Pedido.Descuento2DefectoCliente

        ' VAT per line uses the article's VAT only when the article has one. If per-line VAT is on
        ' but the article has none, the header combo is skipped and the first item of the column's
        ' list is used. The header combo applies only when per-line VAT is off and something is
        ' selected in it.
        If chIvaXLinea.Checked And ExtraeCampo(DatosArticulo.NIVA, , "dd/MM/yy") <> "" Then
            dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = DatosArticulo.TipoIVA
            dgConceptos.Rows(Fila).Cells(cNTipoIva.Name).Value = DatosArticulo.NIVA
        ElseIf Not chIvaXLinea.Checked And (cbTipoIVA.SelectedIndex >= 0) Then
            dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = cbTipoIVA.Text
            dgConceptos.Rows(Fila).Cells(cNTipoIva.Name).Value = cbTipoIVA.SelectedValue
        Else
            dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = CStr(ExtraeCampo(cTipoIva.Items(0), , "dd/MM/yy"))
            dgConceptos.Rows(Fila).Cells(cNTipoIva.Name).Value = clsAlbaranSalida.NumeroTipoIva(ExtraeCampo(cTipoIva.Items(0), , "dd/MM/yy"))
        End If
        ' The default return reason is set only when the cell is empty, so a reason already chosen
        ' for the row is kept.
        If dgConceptos.Rows(Fila).Cells(cMotivoDevolucion.Name).Value Is Nothing Or dgConceptos.Rows(Fila).Cells(cMotivoDevolucion.Name).Value = "" Then
            dgConceptos.Rows(Fila).Cells(cMotivoDevolucion.Name).Value = cbMotivoDevolucionDefecto.Text
            dgConceptos.Rows(Fila).Cells(cNMotivoDevolucion.Name).Value = cbMotivoDevolucionDefecto.SelectedValue
        End If

        ' The totals start at 0 so the += in the loop accumulates only this article's charges.
        dgConceptos.Rows(Fila).Cells(cTotalTasas.Index).Value = 0
        ' The divisa total is the same sum with each price multiplied by
        ' Pedido.FactorConversionDivisa. For example, taxes of 0.5 and 1.2 with a factor of 1.1
        ' give 1.7 and 1.87.
        dgConceptos.Rows(Fila).Cells(cTotalTasasDivisa.Index).Value = 0
        ' Each article tax becomes a TasasDocumentosDataTable row keyed by the article and the row
        ' index as text. The table is kept in the cTasas cell's Tag, and CalcularImporteFila
        ' passes that Tag to the amount calculation.
        If DatosArticulo.Tasas.Rows.Count > 0 Then
            Dim Dt As New dsAplicacion.TasasDocumentosDataTable
            For Each row As dsAplicacion.TasasRow In DatosArticulo.Tasas.Rows
                Dt.AddTasasDocumentosRow(DatosArticulo.NArticulo, row.NTasa, row.Nombre, row.Precio, CStr(Fila))
                dgConceptos.Rows(Fila).Cells(cTotalTasas.Index).Value += TextoNumerico(row.Precio, "0", , False)
                dgConceptos.Rows(Fila).Cells(cTotalTasasDivisa.Index).Value += TextoNumerico(CDec(row.Precio) * Pedido.FactorConversionDivisa, "0", , False)
            Next
            dgConceptos.Rows(Fila).Cells(cTasas.Index).Tag = Dt
        Else
            ' With no taxes the totals are blanked rather than left at zero, and the Tag is
            ' cleared so the amount calculation receives Nothing.
            dgConceptos.Rows(Fila).Cells(cTotalTasas.Index).Value = ""
            dgConceptos.Rows(Fila).Cells(cTotalTasasDivisa.Index).Value = ""
            dgConceptos.Rows(Fila).Cells(cTasas.Index).Tag = Nothing
        End If

        ' Amounts are recalculated first, because the commission update works from the row as it
        ' stands after that calculation.
        CalcularImporteFila(Fila)
        ActualizarComisionFila(Fila)
    End Sub

    ''' <summary>
    ''' DivisaEmpresa and the numeric conversion factor are passed straight to clsPedidoSalida.
    ''' After the result is written back to the grid, the commission value is recalculated from the
    ''' new amounts.
    ''' </summary>
    Private Sub CalcularImporteFila(ByVal Fila As Integer, Optional ByVal DivisaEmpresa As Boolean = False)
        Dim DatosFila As dsAplicacion.DetallePedidoSalidaRow = AsignarDatosTablaFila(dgConceptos.Rows(Fila))
        clsPedidoSalida.CalcularImporteFila(DatosFila,
                                         chValorado.Checked, chDescuento.Checked, chDescuento2.Checked,
                                         cbTipoCalculoDescuentos.SelectedIndex, DivisaEmpresa,
                                         TextoNumerico(txtFactorConversion.Text, "0", , False), dgConceptos.Rows(Fila).Cells(cTasas.Index).Tag)
        AsignarDatosFilaTabla(DatosFila, dgConceptos.Rows(Fila))
        CalcularValorComisionFila(Fila)
    End Sub
    ''' <summary>
    ''' The check runs only for users without the permission to go below the minimum tariff. When
    ''' the row's price fails it, a message is shown and the cell gets back the value held in
    ''' PrecioVentaAnt. The function sets no return value in any case.
    ''' </summary>
    Private Function ComprobarPreciosMinimos(ByVal Fila As Integer)
        If Not ValidarPermiso("PEDIDOS CLIENTE", "PERMITIR PRECIOS POR DEBAJO DE LA TARIFA MINIMA", False) Then
            If clsPedidoSalida.SuperaPrecioMinimo(AsignarDatosTablaFila(dgConceptos.Rows(Fila))) Then
                MsgBox("Este precio supera el mínimo establecido.")
                dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = PrecioVentaAnt
                Exit Function
            End If
        End If
    End Function

    ''' <summary>
    ''' Uses the same round trip as CalcularImporteFila, passing the numeric value of txtDtoPPago
    ''' (from the text fallback "0") to the shared commission-value calculation.
    ''' </summary>
    Private Sub CalcularValorComisionFila(ByVal Fila As Integer)
        Dim DatosFila As dsAplicacion.DetallePedidoSalidaRow = AsignarDatosTablaFila(dgConceptos.Rows(Fila))
        clsPedidoSalida.CalcularValorComisionFila(DatosFila, TextoNumerico(txtDtoPPago.Text, "0", , False))
        AsignarDatosFilaTabla(DatosFila, dgConceptos.Rows(Fila))
    End Sub

    ''' <summary>
    ''' Uses the same round trip and the same txtDtoPPago value as CalcularValorComisionFila, but
    ''' calls the percentage calculation instead.
    ''' </summary>
    Private Sub CalcularPorcentajeComisionFila(ByVal Fila As Integer)
        Dim DatosFila As dsAplicacion.DetallePedidoSalidaRow = AsignarDatosTablaFila(dgConceptos.Rows(Fila))
        clsPedidoSalida.CalcularPorcentajeComisionFila(DatosFila, TextoNumerico(txtDtoPPago.Text, "0", , False))
        AsignarDatosFilaTabla(DatosFila, dgConceptos.Rows(Fila))
    End Sub

    ''' <summary>
    ''' Unlike the other two commission helpers, this one also passes the customer, both discount
    ''' flags, the discount calculation mode and the selected tariff.
    ''' </summary>
    Private Sub ActualizarComisionFila(ByVal Fila As Integer)
        Dim DatosFila As dsAplicacion.DetallePedidoSalidaRow = AsignarDatosTablaFila(dgConceptos.Rows(Fila))
        clsPedidoSalida.ActualizarComisionFila(DatosFila, txtNCliente.Text, chDescuento.Checked, chDescuento2.Checked,
                                     TextoNumerico(txtDtoPPago.Text, "0", , False), cbTipoCalculoDescuentos.SelectedIndex, cbTarifas.SelectedValue)
        AsignarDatosFilaTabla(DatosFila, dgConceptos.Rows(Fila))
    End Sub


    ''' <summary>
    ''' The button colour goes back to the default. The order table is synced once, and each row is
    ''' then checked with ActualizarClase False so it is not resynced per row. The grid's new-entry
    ''' row is skipped.
    ''' </summary>
    Private Sub btnRevisarDisponibilidad_Click(sender As Object, e As EventArgs) Handles btnRevisarDisponibilidad.Click
        btnRevisarDisponibilidad.BackColor = SystemColors.Control
        ActualizarDatosClase()
        For iFila As Integer = 0 To dgConceptos.Rows.Count - 1
            If Not dgConceptos.Rows(iFila).IsNewRow Then ComprobarStockDisponibleFila(iFila, False)
        Next
    End Sub
    ''' <summary>
    ''' Returns True only when a row ends up coral, meaning the pending quantity exceeds even the
    ''' total potential availability. When priority control is off or the row has no article, the
    ''' cell's colour and tooltip are reset.
    ''' </summary>
    Private Function ComprobarStockDisponibleFila(ByVal Fila As Integer, Optional ByVal ActualizarClase As Boolean = True) As Boolean
        Dim ConProblemas As Boolean = False
        If Aplicacion.ControlarPrioridadPedidos Then
            With AsignarDatosTablaFila(dgConceptos.Rows(Fila))
                Dim CantidadMedidaPedirTotales As Decimal = 0
                Dim CantidadMedidaServirTotales As Decimal = 0
                Dim CantidadMedidaPrepararTotales As Decimal = 0
                Dim CantidadMedidaReservadaTotales As Decimal = 0
                Dim Descripcion As String = ""
                If .NArticulo > 0 Then

                    If ActualizarClase Then ActualizarDatosClase()

                    Dim Tabla As dsAplicacion.DetallePedidoSalidaDataTable = Pedido.dtDetallePedido
                    ' Single quotes in size and colour are doubled so the filter expression stays
                    ' valid. Quantities are added up in base units, as quantity times measure
                    ' quantity. For example, a line of 3 × 12 and a line of 5 × 1 give 41.
                    Dim Vista As New DataView(Tabla, "NArticulo='" & .NArticulo.ToString & "' AND Talla='" & Replace(.Talla, "'", "''") & "' AND Color='" & Replace(.Color, "'", "''") & "'", "", DataViewRowState.CurrentRows)
                    If Vista.Count > 0 Then
                        For Each Row As DataRowView In Vista
                            CantidadMedidaPedirTotales += Row("Cantidad") * Row("CantidadMedida")
                            CantidadMedidaServirTotales += Row("CantidadServida") * Row("CantidadMedida")
                            CantidadMedidaPrepararTotales += Row("CantidadPreparar") * Row("CantidadMedida")
                            CantidadMedidaReservadaTotales += Row("CantidadReservada") * Row("CantidadMedida")
                        Next
                    End If
                    Dim DatosDisponibilidad As clsPedidoSalida.DisponibilidadArticulo = clsPedidoSalida.DisponibilidadServirArticulo(.NArticulo, .Talla, .Color,
                                                                                CantidadMedidaPedirTotales, CantidadMedidaServirTotales, CantidadMedidaPrepararTotales, CantidadMedidaReservadaTotales,
                                                                                Pedido.NPedido, Pedido.FechaPedido, Pedido.FechaEntrega)
                    ' The availability figures come back in base units and are divided by the
                    ' row's measure quantity for the tooltip. For example, 24 pending with a
                    ' measure of 12 shows 2.
                    If .CantidadMedida = 0 Then .CantidadMedida = 1 ' lo pongo para evitar la división por ceros
                    Descripcion = "Cantidad Pendiente Servir:   " & vbTab & (DatosDisponibilidad.CantidadPendienteServir / .CantidadMedida) & vbCrLf _
                        & "Cantidad Disponible Actual:  " & vbTab & (DatosDisponibilidad.CantidadDisponible / .CantidadMedida) & vbCrLf _
                        & "Cant. Disp. a Fecha Entrega: " & vbTab & (DatosDisponibilidad.CantidadDisponiblePotencialEntrega / .CantidadMedida) & vbCrLf _
                        & "Cant. Disponible Potencial:  " & vbTab & (DatosDisponibilidad.CantidadDisponiblePotencialTotal / .CantidadMedida) & vbCrLf
                    dgConceptos.Rows(Fila).Cells(cCantidad.Name).ToolTipText = Descripcion
                    ' Colour scale: green when current stock covers what is pending, yellow when
                    ' stock available at the delivery date covers it, orange when total potential
                    ' stock covers it, and coral otherwise. Nothing pending, or a negative ordered
                    ' total, gives the default colour.
                    If CantidadMedidaPedirTotales >= 0 Then
                        If DatosDisponibilidad.CantidadPendienteServir > 0 Then
                            If DatosDisponibilidad.CantidadPendienteServir <= DatosDisponibilidad.CantidadDisponible Then
                                dgConceptos.Rows(Fila).Cells(cCantidad.Name).Style.BackColor = Color.LightGreen
                            ElseIf DatosDisponibilidad.CantidadPendienteServir <= DatosDisponibilidad.CantidadDisponiblePotencialEntrega Then
                                dgConceptos.Rows(Fila).Cells(cCantidad.Name).Style.BackColor = Color.FromArgb(252, 250, 148)
                            ElseIf DatosDisponibilidad.CantidadPendienteServir <= DatosDisponibilidad.CantidadDisponiblePotencialTotal Then
                                dgConceptos.Rows(Fila).Cells(cCantidad.Name).Style.BackColor = Color.FromArgb(255, 190, 60)
                            Else
                                dgConceptos.Rows(Fila).Cells(cCantidad.Name).Style.BackColor = Color.LightCoral
                                ConProblemas = True
                            End If
                        Else
                            dgConceptos.Rows(Fila).Cells(cCantidad.Name).Style.BackColor = SystemColors.Window
                        End If
                    Else
                        dgConceptos.Rows(Fila).Cells(cCantidad.Name).Style.BackColor = SystemColors.Window
                    End If

                Else
                    dgConceptos.Rows(Fila).Cells(cCantidad.Name).Style.BackColor = SystemColors.Window
                    dgConceptos.Rows(Fila).Cells(cCantidad.Name).ToolTipText = ""
                End If
            End With
        Else
            dgConceptos.Rows(Fila).Cells(cCantidad.Name).Style.BackColor = SystemColors.Window
            dgConceptos.Rows(Fila).Cells(cCantidad.Name).ToolTipText = ""
        End If
        Return ConProblemas
    End Function

    ''' <summary>
    ''' The loop always takes the first selected row, because each removal shrinks SelectedRows. The
    ''' new-entry row cannot be removed, so it is deselected instead; without that the loop would
    ''' never end. Totals are recalculated once after all deletions.
    ''' </summary>
    Private Sub btnEliminarArticulo_Click(sender As Object, e As EventArgs) Handles btnEliminarArticulo.Click
        If dgConceptos.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
        Else
            While dgConceptos.SelectedRows.Count > 0
                If Not dgConceptos.SelectedRows(0).IsNewRow Then dgConceptos.Rows.Remove(dgConceptos.SelectedRows(0)) Else dgConceptos.SelectedRows(0).Selected = False
            End While
            CalcularTotal()
        End If
    End Sub

    Private Sub btnAñadirArticulo_Click(sender As Object, e As EventArgs) Handles btnAñadirArticulo.Click
        ' Rows.Add appends a blank row at iFila. When exactly one row is selected, InsertCopy puts
        ' a row based on it at iFila, which pushes the blank row to iFila + 1, where it is
        ' removed. The grid therefore gains a single row either way.
        Dim iFila As Integer = dgConceptos.Rows.Add
        If dgConceptos.SelectedRows.Count = 1 Then
            dgConceptos.Rows.InsertCopy(iFila, dgConceptos.SelectedRows(0).Index)
            dgConceptos.Rows.RemoveAt(iFila + 1)
        End If
    End Sub

End Class
