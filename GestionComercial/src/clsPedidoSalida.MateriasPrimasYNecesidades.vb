' Builds three order-related outputs: a raw-material report for a list of sales orders, a bulk
' recalculation of prices and commissions, and a stock-needs table for one order. For the report,
' each order's pending lines are exploded into their raw materials via ObtenerMateriasPrimas,
' which accumulates them into one shared table keyed by material and colour; that table is then
' sorted and bound to a Crystal Reports report shown in a print dialog. The price and commission
' update loads each order, rewrites its detail lines and saves it, stopping at the first save
' error. The needs table compares each article's pending quantity with its projected stock and
' adds colour-coded suggestion rows, or delegates to the multi-order routine when the required
' settings are off.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports System.Math

Imports System.Windows.Forms
Partial Public Class clsPedidoSalida

    ''' <summary>
    ''' Shows the raw-material listing for the given order numbers, based on what is still pending
    ''' to ship on each line rather than on the full ordered quantity.
    ''' </summary>
    Public Shared Sub ImprimirListadoMateriasPrimas(ByVal ArrayDePedidos As ArrayList)
        Dim ds As New DataSet()
        Dim dv As DataView
        Dim dr As DataRow
        Dim dtDetalle As New dsAplicacion.DetalleMPArticuloOrdenDataTable
        Dim dtReportes As New DataTable
        Dim dtControl As dsAplicacion.FTArticulosEtiquetasDataTable
        Dim c1 As String

        ' The control table holds a single row whose Campo1 collects every order number, so the
        ' report can show which orders the listing covers.
        dtControl = New dsAplicacion.FTArticulosEtiquetasDataTable
        dtControl.Rows.Add()
        For Each pedido As String In ArrayDePedidos

            dr = dtControl.Rows(0)
            c1 = "Campo1"
            ' Each order number is appended with its separator, so two orders give "P1, P2, " with
            ' a trailing comma.
            dr.Item(c1) = dr.Item(c1) & pedido & ", "
            Dim clsPed = New clsPedidoSalida(pedido)

            For Each dr2 As dsAplicacion.DetallePedidoSalidaRow In clsPed.dtDetallePedido.Rows
                ' Only the unserved part is exploded: a line with Cantidad 10 and CantidadServida
                ' 4 contributes 6 units of each component; the Integer parameter converts this
                ' difference on the call.
                ObtenerMateriasPrimas(dr2("NArticulo"), dr2("Talla"), dr2("Color"), dr2("Cantidad") - dr2("CantidadServida"), dtDetalle)
            Next
        Next


        ' The empty filter keeps every accumulated row; only the sort by Referencia changes, so
        ' the report lists materials in reference order.
        dv = New DataView(dtDetalle, "", "Referencia", DataViewRowState.CurrentRows)

        ' ToTable makes a sorted copy under this table name, and the copy, not dtDetalle, goes
        ' into the dataset.
        dtReportes = dv.ToTable("DetalleMPArticuloORden")

        ds.Tables.Add(dtReportes)
        ds.Tables.Add(dtControl)


        Dim Rpt = New MateriasPrimasPedidos
        ' The report receives both tables together: the material lines and the one-row control
        ' table with the order list.
        Rpt.SetDataSource(ds)
        Dim Ventana = New GestionComercial.dlgImprimir

        Ventana.Impresora.ReportSource = Rpt
        ' ShowDialog blocks until the user closes the print window, so the dialog and the report
        ' are disposed only after printing or cancelling.
        Ventana.ShowDialog()
        Ventana.Dispose()
        Rpt.Close()
        Rpt.Dispose()

    End Sub
    ''' <summary>
    ''' Explodes one article/size/colour into its bill of materials and merges it into TablaMP, so
    ''' repeated materials across lines and orders end up in a single row each.
    ''' </summary>
    Private Shared Sub ObtenerMateriasPrimas(ByVal NArticulo As String, ByVal Talla As String, ByVal Color As String, ByVal Cantidad As Integer, ByRef TablaMP As dsAplicacion.DetalleMPArticuloOrdenDataTable)
        Dim DatosEscandallo = clsDatosArticulo.CargarTablaMateriasPrimas(NArticulo, Talla, Color)


        For Each dr As DataRow In DatosEscandallo.Rows
            ' A material is identified by its number together with its component colour (ColorMP),
            ' so the same material in two colours stays in separate rows.
            Dim dv As New DataView(TablaMP, "NMateriaPrima = '" & dr("NMateriaPrima") & "'" & " and Color = '" & dr("ColorMP") & "'", "", DataViewRowState.CurrentRows)
            If dv.Count = 0 Then
                ' First occurrence: quantity is units times the per-unit component quantity, e.g.
                ' 6 units needing 1.5 each gives 9; cost is units times the value ExtraeCampo
                ' takes from Costemedio.
                TablaMP.AddDetalleMPArticuloOrdenRow(dr("NMateriaPrima"), dr("Referencia"), dr("Materia"), dr("Medida"), Cantidad * CDbl(dr("Cantidad")), dr("ColorMP"), 0, Cantidad * ExtraeCampo(dr("Costemedio"), 0, "dd/MM/yy"), False, False)
            Else
                ' Later occurrences add to the existing row: a further 4 units at 1.5 raise 9 to
                ' 15, and the cost grows by the same rule.
                dv(0)("Cantidad") = dv(0)("Cantidad") + (Cantidad * CDbl(dr("Cantidad")))
                dv(0)("Coste") = dv(0)("Coste") + (Cantidad * ExtraeCampo(dr("Costemedio"), 0, "dd/MM/yy"))
            End If
        Next

    End Sub

    ''' <summary>
    ''' Recomputes prices and/or commissions on every order in dtPedidos and saves each one;
    ''' NTarifa_Grupo, when positive, first replaces the order's tariff or tariff group.
    ''' </summary>
    Public Shared Sub ActualizarPreciosYComisionesPedidos(ByVal dtPedidos As dsAplicacion.PedidosDataTable, ByVal ActualizarPrecios As Boolean, ByVal ActualizarComisiones As Boolean, Optional ByVal NTarifa_Grupo As Integer = -1, Optional ByVal BarraProgreso As ProgressBar = Nothing)
        ' An empty table does nothing, not even resetting the progress bar.
        If dtPedidos.Rows.Count > 0 Then

            ' The bar counts saved orders from 0 to the number of rows; DoEvents lets it repaint
            ' because the loop runs on the UI thread.
            If Not BarraProgreso Is Nothing Then
                BarraProgreso.Minimum = 0
                BarraProgreso.Value = 0
                BarraProgreso.Maximum = dtPedidos.Count
                Application.DoEvents()
            End If

            For Each drPedido In dtPedidos
                Dim clsPedido = New clsPedidoSalida(drPedido.NPedido)
                ' The default -1, or 0, keeps each order's own tariff; with tariff groups enabled
                ' the value is taken as a group, otherwise as a tariff.
                If NTarifa_Grupo > 0 Then
                    If Aplicacion.FuncionamientoGruposTarifas Then clsPedido.NGrupoTarifa = NTarifa_Grupo Else clsPedido.NTarifa = NTarifa_Grupo
                End If

                For Each drDetalle In clsPedido.dtDetallePedido
                    If ActualizarPrecios Then
                        Dim clsArticulo As New clsDatosArticulo()
                        ' Article prices are looked up for the order's client and for either its
                        ' tariff or its tariff group, whichever mode the application uses, leaving
                        ' the other argument empty.
                        clsArticulo.CargarDatosDesdeColumna(drDetalle.NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, drDetalle.Talla, drDetalle.Color, "", "", clsPedido.NCliente, "", IIf(Aplicacion.FuncionamientoGruposTarifas, "", clsPedido.NTarifa), True, IIf(Aplicacion.FuncionamientoGruposTarifas, clsPedido.NGrupoTarifa, ""), "")
                        ' For a foreign-currency order, Precio is converted by the order's factor,
                        ' e.g. PrecioVenta 12, CantidadMedida 2, factor 1.2 gives 20; with a
                        ' factor of zero or less, Precio keeps its previous value.
                        If clsPedido.NDivisa > 0 Then
                            If clsPedido.FactorConversionDivisa > 0 Then
                                drDetalle.Precio = (clsArticulo.PrecioVenta * drDetalle.CantidadMedida / clsPedido.FactorConversionDivisa).ToString(Aplicacion.Decimales.DecimCompra)
                            Else
                            End If
                        Else
                            drDetalle.Precio = (clsArticulo.PrecioVenta * drDetalle.CantidadMedida).ToString(Aplicacion.Decimales.DecimCompra)
                        End If

                        ' PrecioDivisa always holds the unconverted price times CantidadMedida (24
                        ' in the example), and the tariff and offer prices are scaled by the same
                        ' CantidadMedida.
                        drDetalle.PrecioDivisa = (clsArticulo.PrecioVenta * drDetalle.CantidadMedida).ToString(Aplicacion.Decimales.DecimCompra)
                        drDetalle.PrecioTarifa = (clsArticulo.PrecioVentaSinOferta * drDetalle.CantidadMedida).ToString(Aplicacion.Decimales.DecimCompra)
                        drDetalle.PrecioOfertaTarifa = (clsArticulo.PrecioVentaOferta * drDetalle.CantidadMedida).ToString(Aplicacion.Decimales.DecimCompra)
                        drDetalle.OfertaActivaTarifa = clsArticulo.OfertaActiva

                        ' Line amounts depend on the new prices, so they are recalculated right
                        ' after, with the order's discounts, currency factor and tax rates.
                        CalcularImporteFila(drDetalle, clsPedido.Valorado, clsPedido.Descuento, clsPedido.Descuento2, clsPedido.TipoCalculoDescuentoComercial, False, clsPedido.FactorConversionDivisa, clsPedido.dtTasas)
                    End If

                    If ActualizarComisiones Then
                        ' Commissions can be refreshed without touching prices; they use the
                        ' order's discounts and the same tariff or group choice.
                        ActualizarComisionFila(drDetalle, clsPedido.NCliente, clsPedido.Descuento, clsPedido.Descuento2, clsPedido.DescuentoProntoPago, clsPedido.TipoCalculoDescuentoComercial, IIf(Aplicacion.FuncionamientoGruposTarifas, clsPedido.NGrupoTarifa, clsPedido.NTarifa))
                    End If
                Next

                Dim Err As String = ""
                ' Each order is saved as soon as its lines are done, so orders processed before an
                ' error stay saved.
                clsPedido.Guardar(Err, False, False)
                ' On a save error the user is told which order failed and the loop stops; later
                ' orders are left unchanged.
                If Err <> "" Then
                    MsgBox("Error actualizando pedido '" & clsPedido.NPedido & "'" & vbCrLf & "Detalle del error: " & Err, MsgBoxStyle.Critical)
                    Exit For
                Else
                    ' The bar advances only after a successful save, so after an error it shows
                    ' how many orders were written.
                    If Not BarraProgreso Is Nothing Then
                        BarraProgreso.Value += 1
                        Application.DoEvents()
                    End If


                End If
            Next

        End If
    End Sub

    ''' <summary>
    ''' Returns the articles of one order whose pending quantity is not covered by current stock,
    ''' with a colour saying whether stock expected by the delivery date, later stock, or a new
    ''' purchase is needed.
    ''' </summary>
    Public Shared Function GenerarTablaNecesidadesStockArticulosPedido(ByVal NPedido As String) As dsAplicacion.ArticulosNecesidadesDataTable
        Dim dtArticulosNecesidades As New dsAplicacion.ArticulosNecesidadesDataTable

        ' The per-line calculation runs only with both stock settings on and outside the
        ' production module; otherwise the work is delegated below.
        If Aplicacion.CargarStockDisponibleAlbaranarPedidos And Aplicacion.ControlarPrioridadPedidos And moduloProduccion = False Then

            Dim clsPedido As New clsPedidoSalida(NPedido)

            For Each drDetalle In clsPedido.dtDetallePedido
                ' Lines with NArticulo 0 or less have no article and are skipped.
                If drDetalle.NArticulo > 0 Then

                    Dim CantidadPedida As Decimal = 0
                    Dim CantidadServida As Decimal = 0
                    Dim CantidadPreparada As Decimal = 0
                    Dim CantidadReservada As Decimal = 0
                    Dim InfoArticulosProduccionPdte As String = ""

                    Dim clsArticulo As New clsDatosArticulo()
                    clsArticulo.CargarDatosDesdeColumna(drDetalle.NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, drDetalle.Talla, drDetalle.Color, drDetalle.NMedida, "", "", "", "", False, "", "")

                    ' All lines of this order with the same article, size and colour are grouped
                    ' so their quantities are judged together.
                    Dim dv3 = New DataView(clsPedido.dtDetallePedido, "NArticulo='" & drDetalle.NArticulo.ToString & "' AND Talla='" & drDetalle.Talla & "' AND Color='" & drDetalle.Color & "'", "", DataViewRowState.CurrentRows)


                    If dv3.Count > 0 Then
                        For Each drConsumos As DataRowView In dv3
                            ' Each quantity is multiplied by its line's CantidadMedida, so lines
                            ' in different measures are summed in base units.
                            CantidadPedida += drConsumos("Cantidad") * drConsumos("CantidadMedida")
                            CantidadServida += drConsumos("CantidadServida") * drConsumos("CantidadMedida")
                            CantidadPreparada += drConsumos("CantidadPreparar") * drConsumos("CantidadMedida")
                            CantidadReservada += drConsumos("CantidadReservada") * drConsumos("CantidadMedida")
                        Next
                    End If

                    ' Availability is computed from the grouped totals and the order's dates,
                    ' giving the pending quantity and the stock now, by delivery date, and
                    ' overall.
                    Dim StockDisponible = DisponibilidadServirArticulo(drDetalle.NArticulo, drDetalle.Talla, drDetalle.Color, CantidadPedida, CantidadServida, CantidadPreparada, CantidadReservada, clsPedido.NPedido, clsPedido.FechaPedido, clsPedido.FechaEntrega)

                    ' A zero CantidadMedida is set to 1 on the row itself, so the divisions into
                    ' line units below never divide by zero.
                    If drDetalle.CantidadMedida = 0 Then drDetalle.CantidadMedida = 1

                    ' The tooltip-style text shows the four quantities in the line's own measure,
                    ' e.g. 24 base units on a line with CantidadMedida 12 appear as 2.
                    InfoArticulosProduccionPdte = "Cantidad Pendiente Servir:   " & vbTab & StockDisponible.CantidadPendienteServir / drDetalle.CantidadMedida & vbCrLf & _
                                                          "Cantidad Disponible Actual:  " & vbTab & StockDisponible.CantidadDisponible / drDetalle.CantidadMedida & vbCrLf & _
                                                          "Cant. Disp. a Fecha Entrega: " & vbTab & StockDisponible.CantidadDisponiblePotencialEntrega / drDetalle.CantidadMedida & vbCrLf & _
                                                          "Cant. Disponible Potencial:  " & vbTab & StockDisponible.CantidadDisponiblePotencialTotal / drDetalle.CantidadMedida & vbCrLf

                    ' Only the first line of each article/size/colour group reaches this point, so
                    ' each group yields at most one needs row.
                    If CantidadPedida >= 0 AndAlso dv3.Count > 0 AndAlso dv3(0).Row Is drDetalle Then

                        If StockDisponible.CantidadPendienteServir > 0 Then

                            Dim dtControl = New DataTable()
                            ' The shortfall is the pending quantity minus what will be available
                            ' by the delivery date, in base units.
                            Dim cant = StockDisponible.CantidadPendienteServir - StockDisponible.CantidadDisponiblePotencialEntrega
                            Dim NMedida As String
                            Dim CantidadMedida As Decimal
                            ' Bought articles are suggested in their default purchase measure,
                            ' others in their production measure; without a positive default
                            ' quantity the shortfall stays in base units.
                            If clsArticulo.Compraventa Then
                                If clsArticulo.CantidadMedidaCompraDefecto > 0 Then
                                    NMedida = clsArticulo.NMedidaCompraDefecto
                                    CantidadMedida = clsArticulo.CantidadMedidaCompraDefecto

                                    cant = cant / CantidadMedida
                                    ' A positive shortfall is rounded up to whole measures: 25
                                    ' units in packs of 12 gives 2.08, then 2 + 1 = 3 packs.
                                    cant = Fix(cant) + IIf(cant > Fix(cant), 1, 0)
                                Else
                                    ' Both fallbacks use the purchase measure name with the
                                    ' article's default quantity.
                                    NMedida = clsArticulo.NMedidaCompraDefecto
                                    CantidadMedida = clsArticulo.CantidadMedidaArticuloDefecto

                                End If
                            Else
                                If clsArticulo.CantidadMedidaProduccionDefecto > 0 Then
                                    NMedida = clsArticulo.NMedidaProduccionDefecto
                                    CantidadMedida = clsArticulo.CantidadMedidaProduccionDefecto

                                    cant = cant / CantidadMedida
                                    cant = Fix(cant) + IIf(cant > Fix(cant), 1, 0)
                                Else
                                    NMedida = clsArticulo.NMedidaCompraDefecto
                                    CantidadMedida = clsArticulo.CantidadMedidaArticuloDefecto
                                End If
                            End If


                            Dim NPedidoEntrada As String

                            ' Looks for an open purchase order from the article's last supplier,
                            ' doubling quotes in the supplier number, and takes the first row
                            ' returned, or an empty string when none exists.
                            ConsultaSQL("Select NPedido from PedidosEntrada where nProveedor='" & Replace(clsArticulo.NProveedorUltimo, "'", "''") & "'and Estado='PENDIENTE' and archivado=0", dtControl, -1)
                            If dtControl.Rows.Count > 0 Then
                                NPedidoEntrada = dtControl.Rows(0)("NPedido")
                            Else
                                NPedidoEntrada = ""
                            End If

                            ' Stock on hand covering the pending quantity adds no row; each
                            ' further case adds a row with a growing colour warning.
                            If StockDisponible.CantidadPendienteServir <= StockDisponible.CantidadDisponible Then

                            ElseIf StockDisponible.CantidadPendienteServir <= StockDisponible.CantidadDisponiblePotencialEntrega Then
                                ' Covered by stock expected by the delivery date: yellow row with
                                ' quantity 0, nothing to buy.
                                dtArticulosNecesidades.AddArticulosNecesidadesRow(drDetalle.NArticulo,
                                                                                  drDetalle.Referencia,
                                                                                  drDetalle.Concepto,
                                                                                  drDetalle.Talla,
                                                                                  drDetalle.Color,
                                                                                  clsArticulo.NProveedorUltimo,
                                                                                  clsArticulo.NombreProveedorUltimo,
                                                                                  0,
                                                                                  NMedida,
                                                                                  CantidadMedida,
                                                                                  "Pedido",
                                                                                  NPedidoEntrada,
                                                                                  IIf(NPedidoEntrada = "", "N. Pedido", "Ped. " & NPedidoEntrada),
                                                                                  0,
                                                                                  clsArticulo.CodBarrasProveedor,
                                                                                  clsArticulo.ReferenciaProveedor,
                                                                                  clsArticulo.CodBarrasCliente,
                                                                                  clsArticulo.ReferenciaCliente,
                                                                                  clsArticulo.CodBarras2,
                                                                                  clsArticulo.CodBarras,
                                                                                  clsArticulo.TipoIVA,
                                                                                  clsArticulo.NIVA,
                                                                                  clsArticulo.PrecioCoste,
                                                                                  clsArticulo.NPlantillaProduccion,
                                                                                  Color.FromArgb(252, 250, 148).ToArgb,
                                                                                  InfoArticulosProduccionPdte,
                                                                                  clsArticulo.ControlLotes)

                            ElseIf StockDisponible.CantidadPendienteServir <= StockDisponible.CantidadDisponiblePotencialTotal Then
                                ' Covered only by stock expected after the delivery date: orange
                                ' row, still with quantity 0.
                                dtArticulosNecesidades.AddArticulosNecesidadesRow(drDetalle.NArticulo,
                                                                                  drDetalle.Referencia,
                                                                                  drDetalle.Concepto,
                                                                                  drDetalle.Talla,
                                                                                  drDetalle.Color,
                                                                                  clsArticulo.NProveedorUltimo,
                                                                                  clsArticulo.NombreProveedorUltimo,
                                                                                  0,
                                                                                  NMedida,
                                                                                  CantidadMedida,
                                                                                  "Pedido",
                                                                                  NPedidoEntrada,
                                                                                  IIf(NPedidoEntrada = "", "N. Pedido", "Ped. " & NPedidoEntrada),
                                                                                  0,
                                                                                  clsArticulo.CodBarrasProveedor,
                                                                                  clsArticulo.ReferenciaProveedor,
                                                                                  clsArticulo.CodBarrasCliente,
                                                                                  clsArticulo.ReferenciaCliente,
                                                                                  clsArticulo.CodBarras2,
                                                                                  clsArticulo.CodBarras,
                                                                                  clsArticulo.TipoIVA,
                                                                                  clsArticulo.NIVA,
                                                                                  clsArticulo.PrecioCoste,
                                                                                  clsArticulo.NPlantillaProduccion,
                                                                                  Color.FromArgb(255, 190, 60).ToArgb,
                                                                                  InfoArticulosProduccionPdte,
                                                                                  clsArticulo.ControlLotes)

                            Else
                                ' Not covered at all: coral row carrying the shortfall in the
                                ' chosen measure, e.g. pending 100, 40 available by delivery,
                                ' packs of 12 gives 5.
                                dtArticulosNecesidades.AddArticulosNecesidadesRow(drDetalle.NArticulo,
                                                                                  drDetalle.Referencia,
                                                                                  drDetalle.Concepto,
                                                                                  drDetalle.Talla,
                                                                                  drDetalle.Color,
                                                                                  clsArticulo.NProveedorUltimo,
                                                                                  clsArticulo.NombreProveedorUltimo,
                                                                                  cant,
                                                                                  NMedida,
                                                                                  CantidadMedida,
                                                                                  "Pedido",
                                                                                  NPedidoEntrada,
                                                                                  IIf(NPedidoEntrada = "", "N. Pedido", "Ped. " & NPedidoEntrada),
                                                                                  0,
                                                                                  clsArticulo.CodBarrasProveedor,
                                                                                  clsArticulo.ReferenciaProveedor,
                                                                                  clsArticulo.CodBarrasCliente,
                                                                                  clsArticulo.ReferenciaCliente,
                                                                                  clsArticulo.CodBarras2,
                                                                                  clsArticulo.CodBarras,
                                                                                  clsArticulo.TipoIVA,
                                                                                  clsArticulo.NIVA,
                                                                                  clsArticulo.PrecioCoste,
                                                                                  clsArticulo.NPlantillaProduccion,
                                                                                  Color.LightCoral.ToArgb,
                                                                                  InfoArticulosProduccionPdte,
                                                                                  clsArticulo.ControlLotes)

                            End If
                        End If
                    End If
                End If

            Next

        Else
            ' Wraps the single order in a one-row orders table and lets the multi-order routine
            ' compute needs from global pending quantities.
            Dim dt2 As New dsAplicacion.PedidosDataTable
            dt2.AddPedidosRow(NPedido)
            dtArticulosNecesidades = GenerarTablaNecesidadesStockArticulosPedidos(dt2, clsPedidoSalida.TiposCalculosNecesidadesStock.CantidadPendienteServirPedidosGlobal)
        End If

        ' Returns an empty table when no line needed a row.
        Return dtArticulosNecesidades
    End Function

End Class
