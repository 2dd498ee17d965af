' Builds an outgoing delivery note from one or more sales orders passed in as a DataTable of order
' numbers. The header fields are copied from the first order, and the customer's own delivery-note
' remarks are added to them. Next, every pending line of all listed orders is loaded with a single
' query. For each input order, in input order, the code appends a heading row, the order's lines
' and a blank closing row to the detail. Lines are added either whole or split into one-unit rows,
' and each line can be trimmed to the stock still available. Totals and due dates are computed
' once at the end. Three things are shared across all orders: the running line counter NLinea, to
' which the detail, tax and location rows are keyed, and the in-memory table dtArticulos, which
' records the quantity each earlier line has already taken.
Imports GestionComercial.ModuloComun
Imports GestionComercial.clsAlbaranSalida
Imports System.util
Imports GestionComercial.clsLineaFactura
Imports System.Math
Imports GestionComercial.clsLineaTotal
Imports GestionComercial.clsEmpresa
Imports GestionComercial.clsTasaDocumento
Imports GestionComercial.clsCliente

Partial Public Class clsAlbaranSalida

    ''' <summary>
    ''' Every row of dtPedidos must have an NPedido column. If the table is empty, or the first
    ''' order fails the check further down, the object keeps only the state set by
    ''' InicializarVariables.
    ''' </summary>
    Sub New(ByVal dtPedidos As DataTable)
        ' Collects the order numbers as a comma-separated list of quoted SQL literals for the IN
        ' clause. For example, orders 101 and 102 become '101','102'.
        Dim strWhere As String = ""
        Dim PrimerPedido As Boolean = True

        ' A new clsAplicacion is assigned to the shared ModuloComun.Aplicacion before any of its
        ' settings are read. The settings used below are ControlarPrioridadPedidos,
        ' DescomponerPedidos and CargarStockDisponibleAlbaranarPedidos.
        ModuloComun.Aplicacion = New clsAplicacion

        ' Runs before any field is set, so the values assigned below take the place of whatever it
        ' leaves in them.
        Call InicializarVariables()

        If dtPedidos.Rows.Count > 0 Then
            For Each drPedido As DataRow In dtPedidos.Rows
                ' Rows with an empty order number are left out of the IN list. PrimerPedido then
                ' decides whether a comma goes before the next literal.
                If ExtraeCampo(drPedido("NPedido"), "", "dd/MM/yy") <> "" Then
                    If PrimerPedido Then
                        PrimerPedido = False
                        ' Single quotes inside the number are doubled so each value stays one SQL
                        ' literal. For example, O'1 becomes 'O''1'.
                        strWhere = strWhere & "'" & Replace(ExtraeCampo(drPedido("NPedido"), "", "dd/MM/yy"), "'", "''") & "'"
                    Else
                        strWhere = strWhere & ",'" & Replace(ExtraeCampo(drPedido("NPedido"), "", "dd/MM/yy"), "'", "''") & "'"
                    End If
                End If
            Next

            ' The header is taken only from the order in the first input row. The other orders
            ' supply detail lines and can set the two discount flags, but they supply no other
            ' header field.
            Dim Pedido As New clsPedidoSalida(ExtraeCampo(dtPedidos.Rows(0)("NPedido"), "", "dd/MM/yy"))

            ' Everything below runs only when the first order's NPedidoModificando equals its own
            ' NPedido. Otherwise the constructor ends with no number, customer or detail assigned.
            If Pedido.NPedidoModificando = Pedido.NPedido Then
                Me.SerieAlbaran = Pedido.SeriePedido
                Me.Fecha = Now()
                ' Called after SerieAlbaran and Fecha are set, since both are passed to it to
                ' obtain the new number.
                Me.NAlbaran = AsignarCodigo(Me.SerieAlbaran, Me.Fecha)
                Me.NAlbaranModificando = ""
                Me.NCliente = Pedido.NCliente
                Me.NombreCliente = Pedido.NombreCliente
                ' The order's remarks are carried over only when the order's
                ' CopiarObservacionesAlAlbaran flag is set; otherwise the remarks start empty.
                Me.Observaciones = IIf(Pedido.CopiarObservacionesAlAlbaran, Pedido.Observaciones, "")
                Me.NFactura = ""
                Me.Valorado = Pedido.Valorado
                Me.IvaXLinea = Pedido.IvaXLinea
                Me.Archivado = False
                Me.Descuento = Pedido.Descuento
                Me.Descuento2 = Pedido.Descuento2
                Me.NTipoIva = Pedido.NTipoIva
                Me.NombreTipoIva = Pedido.NombreTipoIva
                Me.NTipoRetencion = Pedido.NTipoRetencion
                Me.NombreTipoRetencion = Pedido.NombreTipoRetencion
                Me.Importe = Pedido.Importe
                Me.DescuentoProntoPago = Pedido.DescuentoProntoPago
                Me.BaseImponible = Pedido.BaseImponible
                Me.ImporteIva = Pedido.ImporteIva
                Me.Total = Pedido.Total
                Me.NFormaPago = Pedido.NFormaPago
                Me.NombreFormaPago = Pedido.NombreFormaPago
                Me.TipoFormaPago = Pedido.TipoFormaPago
                Me.ImporteRetencion = Pedido.ImporteRetencion
                Me.ImporteRecargo = Pedido.ImporteRecargo
                ' The operator comes from the current session, not from the order.
                Me.NOperario = NOperarioActual
                Me.NombreOperario = OperarioActual
                Me.NTransportista = Pedido.NTransportista
                Me.NombreTransportista = Pedido.NombreTransportista
                Me.NRepresentante = Pedido.NRepresentante
                Me.NombreRepresentante = Pedido.NombreRepresentante
                Me.DescuentoDefectoCliente = Pedido.DescuentoDefectoCliente
                Me.Descuento2DefectoCliente = Pedido.Descuento2DefectoCliente
                Me.Devolucion = Pedido.Devolucion
                Me.NMotivoDevolucionDefecto = Pedido.NMotivoDevolucionDefecto
                Me.NombreMotivoDevolucionDefecto = Pedido.NombreMotivoDevolucionDefecto
                Me.ReferenciaMotivoDevolucionDefecto = Pedido.ReferenciaMotivoDevolucionDefecto
                Me.SubcuentaCliente = Pedido.SubcuentaCliente
                Me.Email = Pedido.Email
                Me.Fax = Pedido.Fax
                Me.Telefono = Pedido.Telefono
                Me.NIF = Pedido.NIF
                Me.NombreComercialCliente = Pedido.NombreComercialCliente
                Me.DireccionEnvio = Pedido.DireccionEnvio
                Me.DireccionEntrega = Pedido.DireccionEntrega
                Me.CPostal = Pedido.CPostal
                Me.Poblacion = Pedido.Poblacion
                Me.Provincia = Pedido.Provincia
                Me.Pais = Pedido.Pais
                Me.ObservacionesEnvio = Pedido.ObservacionesEnvio
                Me.TipoCalculoDescuentoComercial = Pedido.TipoCalculoDescuentoComercial
                ' Runs after all the address and contact fields above have been copied from the
                ' order.
                Me.DatosImpresionCliente = Me.GenerarCadenaDireccion
                Me.ImprimirObservaciones = Pedido.ImprimirObservaciones
                ' This property takes the order's CopiarObservacionesAlAlbaran flag, so the
                ' order's setting also carries into this note's flag for the invoice.
                Me.CopiarObservacionesALaFactura = Pedido.CopiarObservacionesAlAlbaran
                Me.NCuentaBancaria = Pedido.NCuentaBancaria
                Me.NombreCuentaBancaria = Pedido.NombreCuentaBancaria
                Me.IBANCuentaBancaria = Pedido.IBANCuentaBancaria
                Me.EntidadCuentaBancaria = Pedido.EntidadCuentaBancaria
                Me.OficinaCuentaBancaria = Pedido.OficinaCuentaBancaria
                Me.DCCuentaBancaria = Pedido.DCCuentaBancaria
                Me.CuentaCuentaBancaria = Pedido.CuentaCuentaBancaria

                'añadir observaciones ficha cliente
                Dim CLiente As New clsCliente(Me.NCliente)
                ' The customer record's delivery-note remarks are added after any remarks copied
                ' from the order, on a new line. If the order supplied none, the customer's text
                ' is used alone. For example, "A" and "B" give "A" + CRLF + "B".
                If Not CLiente.ObservacionesAlbaran = "" Then
                    If Observaciones = "" Then
                        Observaciones = CLiente.ObservacionesAlbaran
                    Else
                        Observaciones = Observaciones & vbCrLf & CLiente.ObservacionesAlbaran
                    End If
                End If

                ' dtArticulos records the quantity already placed on this note for each article,
                ' size and colour, in base units (Cantidad times CantidadMedida). Under priority
                ' control it also records the order number. Later lines subtract these amounts
                ' from the stock they fetch, so two lines for the same item cannot both take the
                ' same units. dwArticulos is a live view over this table.
                Dim dtArticulos As New dsAplicacion.ArticulosDetalleAlbaranDataTable
                Dim dwArticulos As New DataView(dtArticulos)
                Dim dtPedido As New DataTable
                ' A single counter numbers every detail row, including the heading and closing
                ' rows of each order. Tax rows and location rows are keyed to these numbers.
                Dim NLinea As Integer = 0 'Linea del detalle
                ' CantidadPendiente is Cantidad minus (CantidadServida + CantidadPreparar), with
                ' nulls counted as 0; for example, 10 ordered, 3 served and 2 being prepared give
                ' 5. CantidadReservadaLinea is the reserved amount minus (served + preparing) when
                ' that is positive, otherwise 0, multiplied by CantidadMedida (a null counts as
                ' 1). For example, 8 reserved, 3 served, 2 preparing and a measure of 6 give (8 -
                ' 5) * 6 = 18 base units.
                Call ConsultaSQL("SELECT ArticulosPedidos.*,Pedidos.NPedidoCliente, Pedidos.FechaPedido,TiposIva.Nombre as NombreTipoIva,(ISNULL(ArticulosPedidos.Cantidad,0) - (ISNULL(ArticulosPedidos.CantidadServida,0) + ISNULL(ArticulosPedidos.CantidadPreparar,0))) as CantidadPendiente " & _
                                  ",(CASE WHEN ISNULL(ArticulosPedidos.CantidadReservada, 0) > ISNULL(ArticulosPedidos.CantidadServida, 0) + ISNULL(ArticulosPedidos.CantidadPreparar, 0) THEN ISNULL(ArticulosPedidos.CantidadReservada, 0) - (ISNULL(ArticulosPedidos.CantidadServida, 0) + ISNULL(ArticulosPedidos.CantidadPreparar, 0)) ELSE 0 END) * ISNULL(ArticulosPedidos.CantidadMedida,1) AS CantidadReservadaLinea " & _
                                  ",Pedidos.NCliente,Clientes.Nombre as NombreCliente,Pedidos.FechaEntrega, Pedidos.Descuento, Pedidos.Descuento2, ArticulosPedidos.NMotivoDevolucion,MotivosDevolucion.Referencia as ReferenciaMotivoDevolucion,MotivosDevolucion.Nombre as NombreMotivoDevolucion " & _
                                  "FROM ArticulosPedidos LEFT OUTER JOIN TiposIva ON ArticulosPedidos.TipoIva=TiposIva.NIva " & _
                                  "INNER JOIN Pedidos ON ArticulosPedidos.NPedido=Pedidos.NPedido LEFT OUTER JOIN Clientes ON Pedidos.NCliente=Clientes.NCliente " & _
                                  "LEFT OUTER JOIN MotivosDevolucion ON ArticulosPedidos.NMotivoDevolucion=MotivosDevolucion.NMotivo " & _
                                  "WHERE ArticulosPedidos.NPedido IN (" & strWhere & ") ORDER BY Clientes.Nombre,Pedidos.FechaPedido,ArticulosPedidos.NPedido,ArticulosPedidos.NConcepto", dtPedido, -1)
                ' This one view is reused throughout: its RowFilter is first set for the discount
                ' flags and then for each order in turn.
                Dim dvPedidoCab As New DataView(dtPedido)

                ' If any line of any selected order belongs to an order with Descuento set, the
                ' note's Descuento becomes True and replaces the first order's value. These checks
                ' only ever set True, never False. The flag is compared as the string 'True' in
                ' the filter.
                dvPedidoCab.RowFilter = "Descuento = 'True'"

                If dvPedidoCab.Count > 0 Then
                    Me.Descuento = True
                End If

                dvPedidoCab.RowFilter = "Descuento2 = 'True'"

                If dvPedidoCab.Count > 0 Then
                    Me.Descuento2 = True
                End If

                ' Orders are processed in the order of the input rows, not in the query's
                ' customer/date order. Each order is loaded again as clsPedidoSalida only to read
                ' its tax table.
                For Each drPedido As DataRow In dtPedidos.Rows
                    Dim Pedido2 As New clsPedidoSalida(ExtraeCampo(drPedido("NPedido"), "", "dd/MM/yy"))
                    Dim dtTasasOrigen As dsAplicacion.TasasDocumentosDataTable = Pedido2.dtTasas

                    dvPedidoCab.RowFilter = "NPedido='" & ExtraeCampo(drPedido("NPedido") & "'", "", "dd/MM/yy")
                    ' Within one order, lines are visited by order date, order number and
                    ' NConcepto, so detail rows follow the original line sequence.
                    dvPedidoCab.Sort = "FechaPedido,NPedido,NConcepto"
                    ' An order that returned no lines gets neither a heading row nor a closing
                    ' row.
                    If dvPedidoCab.Count > 0 Then

                        Dim dtStockDisponiblePrioridad As DataTable
                        Dim dwStockDisponiblePrioridad As DataView

                        ' The priority stock table is loaded once per order, using the order date
                        ' and delivery date read from the order's first line.
                        If Aplicacion.ControlarPrioridadPedidos Then
                            dtStockDisponiblePrioridad = clsPedidoSalida.CargarTablaStockDisponibleArticulosPedidoPorPrioridad(drPedido("NPedido"), dvPedidoCab(0)("FechaPedido"), dvPedidoCab(0)("FechaEntrega"))
                            dwStockDisponiblePrioridad = New DataView(dtStockDisponiblePrioridad)
                        End If

                        ' The first line of the order supplies the order number, customer and
                        ' dates for both the heading row and the closing row.
                        Dim drPedidoCab As DataRowView = dvPedidoCab(0)
                        NLinea += 1

                        ' Heading row for the order. Its text is "PEDIDO Nº <number> ** Fecha:
                        ' <date>", with " Nº PED. CLI.: <customer order>" added when the
                        ' customer's order number is not empty. The two reference columns hold
                        ' asterisks and every amount is zero.
                        dtDetalleAlbaran.AddDetalleAlbaranSalidaRow(NLinea, 0, Nothing, "PEDIDO Nº " & drPedidoCab("NPedido") & " ** Fecha: " + drPedidoCab("FechaPedido") & IIf(ExtraeCampo(drPedidoCab("NPedidoCliente"), "", "dd/MM/yy") <> "", " Nº PED. CLI.: " & drPedidoCab("NPedidoCliente"), ""), "*******", "*******", 0, 0, 0, 0, 0, 0, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 0, 0, ExtraeCampo(drPedidoCab("NPedido"), "", "dd/MM/yy"), ExtraeCampo(drPedidoCab("NCliente"), "", "dd/MM/yy"), ExtraeCampo(drPedidoCab("NombreCliente"), "", "dd/MM/yy"), ExtraeCampo(drPedidoCab("FechaPedido"), "", "dd/MM/yy"), 0, Nothing, Nothing, 0, 0, 0, False, Nothing)

                        ' With DescomponerPedidos off, each order line becomes one detail row
                        ' carrying its whole pending quantity. With it on, the Else branch splits
                        ' each line into rows of one unit each.
                        If Not Aplicacion.DescomponerPedidos Then

                            For Each drPedidoLinea As DataRowView In dvPedidoCab
                                ' A line is taken when the pending and ordered quantities are both
                                ' positive (ordered may be zero), or both negative. For example,
                                ' ordered -4 and pending -4 is taken; ordered 5 and pending 0 is
                                ' skipped; ordered 5 and pending -1 is skipped.
                                If (ExtraeCampo(drPedidoLinea("CantidadPendiente"), 0, "dd/MM/yy") > 0 _
                                    And ExtraeCampo(drPedidoLinea("Cantidad"), 0, "dd/MM/yy") >= 0) _
                                    Or (ExtraeCampo(drPedidoLinea("CantidadPendiente"), 0, "dd/MM/yy") < 0 _
                                    And ExtraeCampo(drPedidoLinea("Cantidad"), 0, "dd/MM/yy") < 0) Then

                                    ' The counter is advanced before the taxes are copied, so
                                    ' NLinea already holds the number the new detail row will get.
                                    NLinea += 1

                                    'añadir tasas
                                    Dim dvTasas As New DataView(dtTasasOrigen, "NLinea=" & drPedidoLinea("NConcepto"), "NLinea", DataViewRowState.CurrentRows)
                                    For Each drTasa As DataRow In dvTasas.ToTable.Rows
                                        dtTasas.AddTasasDocumentosRow(drTasa("NArticulo"), drTasa("NTasa"), drTasa("Nombre"), drTasa("Precio"), NLinea - 1)
                                    Next
                                    'end añadir tasas

                                    Dim drArticulo As dsAplicacion.DetalleAlbaranSalidaRow = dtDetalleAlbaran.NewDetalleAlbaranSalidaRow

                                    ' The line starts with its full pending quantity in order
                                    ' units. The stock check below may lower this.
                                    drArticulo.Cantidad = ExtraeCampo(drPedidoLinea("CantidadPendiente"), Nothing, "dd/MM/yy")
                                    drArticulo.NConcepto = NLinea
                                    drArticulo.NArticulo = ExtraeCampo(drPedidoLinea("NArticulo"), Nothing, "dd/MM/yy")
                                    drArticulo.Referencia = ExtraeCampo(drPedidoLinea("Referencia"), "", "dd/MM/yy")
                                    drArticulo.Concepto = ExtraeCampo(drPedidoLinea("Concepto"), "", "dd/MM/yy")
                                    drArticulo.Talla = ExtraeCampo(drPedidoLinea("Talla"), "", "dd/MM/yy")
                                    drArticulo.Color = ExtraeCampo(drPedidoLinea("Color"), "", "dd/MM/yy")
                                    drArticulo.Precio = ExtraeCampo(drPedidoLinea("Precio"), Nothing, "dd/MM/yy")
                                    drArticulo.Importe = ExtraeCampo(drPedidoLinea("Importe"), Nothing, "dd/MM/yy")
                                    drArticulo.ImporteConDto1 = ExtraeCampo(drPedidoLinea("ImporteConDto1"), Nothing, "dd/MM/yy")
                                    drArticulo.Dto = ExtraeCampo(drPedidoLinea("Dto"), Nothing, "dd/MM/yy")
                                    drArticulo.Dto2 = ExtraeCampo(drPedidoLinea("Dto2"), Nothing, "dd/MM/yy")
                                    ' A line with no VAT type of its own takes the header's VAT
                                    ' type and name.
                                    drArticulo.NTipoIva = ExtraeCampo(drPedidoLinea("TipoIva"), Me.NTipoIva, "dd/MM/yy")
                                    drArticulo.NombreTipoIva = ExtraeCampo(drPedidoLinea("NombreTipoIva"), Me.NombreTipoIva, "dd/MM/yy")
                                    drArticulo.CodBarras = ExtraeCampo(drPedidoLinea("CodBarras"), "", "dd/MM/yy")
                                    drArticulo.CodBarras2 = ExtraeCampo(drPedidoLinea("CodBarras2"), "", "dd/MM/yy")
                                    drArticulo.ReferenciaCliente = ExtraeCampo(drPedidoLinea("ReferenciaCliente"), "", "dd/MM/yy")
                                    drArticulo.CodBarrasCliente = ExtraeCampo(drPedidoLinea("CodBarrasCliente"), "", "dd/MM/yy")
                                    drArticulo.ReferenciaProveedor = ExtraeCampo(drPedidoLinea("ReferenciaProveedor"), "", "dd/MM/yy")
                                    drArticulo.CodBarrasProveedor = ExtraeCampo(drPedidoLinea("CodBarrasProveedor"), "", "dd/MM/yy")
                                    drArticulo.NMedida = ExtraeCampo(drPedidoLinea("NMedida"), "", "dd/MM/yy")
                                    ' A measure quantity of 1 is passed as the default, so lines
                                    ' without a measure count one base unit per unit.
                                    drArticulo.CantidadMedida = ExtraeCampo(drPedidoLinea("CantidadMedida"), 1, "dd/MM/yy")
                                    drArticulo.NPedido = ExtraeCampo(drPedidoLinea("NPedido"), "", "dd/MM/yy")
                                    drArticulo.NCliente = ExtraeCampo(drPedidoLinea("NCliente"), "", "dd/MM/yy")
                                    drArticulo.NombreCliente = ExtraeCampo(drPedidoLinea("NombreCliente"), "", "dd/MM/yy")
                                    drArticulo.FechaPedido = ExtraeCampo(drPedidoLinea("FechaPedido"), Now(), "dd/MM/yy")
                                    drArticulo.PorcentajeComision = ExtraeCampo(drPedidoLinea("PorcComision"), Nothing, "dd/MM/yy")
                                    drArticulo.ValorComision = ExtraeCampo(drPedidoLinea("ValorComision"), Nothing, "dd/MM/yy")
                                    drArticulo.NMotivoDevolucion = ExtraeCampo(drPedidoLinea("NMotivoDevolucion"), Nothing, "dd/MM/yy")
                                    drArticulo.ReferenciaMotivoDevolucion = ExtraeCampo(drPedidoLinea("ReferenciaMotivoDevolucion"), Nothing, "dd/MM/yy")
                                    drArticulo.NombreMotivoDevolucion = ExtraeCampo(drPedidoLinea("NombreMotivoDevolucion"), "", "dd/MM/yy")
                                    drArticulo.Coste = ExtraeCampo(drPedidoLinea("Coste"), Nothing, "dd/MM/yy")
                                    drArticulo.PrecioTarifa = ExtraeCampo(drPedidoLinea("PrecioTarifa"), 0, "dd/MM/yy")
                                    drArticulo.PrecioOfertaTarifa = ExtraeCampo(drPedidoLinea("PrecioOfertaTarifa"), 0, "dd/MM/yy")
                                    drArticulo.OfertaActivaTarifa = ExtraeCampo(drPedidoLinea("OfertaActivaTarifa"), False, "dd/MM/yy")
                                    ' No lot is assigned to lines created here.
                                    drArticulo.NLote = ""

                                    ' The stock limit is applied only when the option is on and
                                    ' the quantity is positive. Return lines, which have negative
                                    ' quantities, keep their full pending amount.
                                    If Aplicacion.CargarStockDisponibleAlbaranarPedidos And drArticulo.Cantidad > 0 Then
                                        Dim dtDisponible As New DataTable
                                        Dim StockDisponibleStock As Decimal = 0
                                        Dim StockDisponiblePrioridad As Decimal = 0
                                        Dim CantidadReservada As Decimal = 0
                                        ' Stock is read from one of two sources. Under priority
                                        ' control it comes from the per-order priority table
                                        ' (StockDisponibleSinReservas and
                                        ' StockDisponiblePrioridad). Otherwise it comes from
                                        ' VistaStockArticulosSinBloqueo, as CantidadStock minus
                                        ' CantidadPreparar and StockDisponible. If no row is
                                        ' found, both figures stay at 0 and the line ends up with
                                        ' 0.
                                        If Aplicacion.ControlarPrioridadPedidos Then
                                            dwStockDisponiblePrioridad.RowFilter = "NArticulo='" & drArticulo.NArticulo & "' AND Talla='" & drArticulo.Talla & "' AND Color='" & drArticulo.Color & "'"
                                            dtDisponible = dwStockDisponiblePrioridad.ToTable
                                            If dtDisponible.Rows.Count > 0 Then
                                                StockDisponibleStock = ExtraeCampo(dtDisponible.Rows(0)("StockDisponibleSinReservas"), 0, "dd/MM/yy")
                                                StockDisponiblePrioridad = ExtraeCampo(dtDisponible.Rows(0)("StockDisponiblePrioridad"), 0, "dd/MM/yy")
                                                CantidadReservada = ExtraeCampo(dtDisponible.Rows(0)("CantidadReservadaTotal"), 0, "dd/MM/yy")
                                            End If
                                        Else
                                            ' Single quotes in the size and colour are doubled
                                            ' before they are placed in the SQL literals.
                                            Call ConsultaSQL("SELECT * FROM VistaStockArticulosSinBloqueo WHERE NArticulo='" & drArticulo.NArticulo & "' AND Talla='" & Replace(drArticulo.Talla, "'", "''") & "' AND Color='" & Replace(drArticulo.Color, "'", "''") & "'", dtDisponible, -1)
                                            If dtDisponible.Rows.Count > 0 Then
                                                StockDisponibleStock = ExtraeCampo(dtDisponible.Rows(0)("CantidadStock"), 0, "dd/MM/yy") - ExtraeCampo(dtDisponible.Rows(0)("CantidadPreparar"), 0, "dd/MM/yy")
                                                StockDisponiblePrioridad = ExtraeCampo(dtDisponible.Rows(0)("StockDisponible"), 0, "dd/MM/yy")
                                                CantidadReservada = ExtraeCampo(dtDisponible.Rows(0)("CantidadReservada"), 0, "dd/MM/yy")
                                            End If
                                        End If

                                        ' Selects the rows already placed on this note for the
                                        ' same article, size and colour. Under priority control
                                        ' the match also requires the same order, so units taken
                                        ' by other orders are not subtracted here.
                                        dwArticulos.RowFilter = "NArticulo='" & drArticulo.NArticulo & "' AND Talla='" & drArticulo.Talla & "' AND Color='" & drArticulo.Color & "'" & IIf(Aplicacion.ControlarPrioridadPedidos, " AND NPedido='" & drArticulo.NPedido & "'", "")

                                        If dwArticulos.Count > 0 Then
                                            Dim CantidadAnterior As Decimal = 0
                                            For Each drArt As DataRowView In dwArticulos
                                                CantidadAnterior += ExtraeCampo(drArt("Cantidad"), 0, "dd/MM/yy")
                                            Next

                                            ' Both stock figures are reduced by what earlier lines
                                            ' have already taken. For example, 10 in stock with 6
                                            ' already placed leaves 4.
                                            StockDisponibleStock = StockDisponibleStock - CantidadAnterior
                                            StockDisponiblePrioridad = StockDisponiblePrioridad - CantidadAnterior
                                        End If

                                        ' Quantities are compared in base units and divided by
                                        ' CantidadMedida to turn them back into order units, so
                                        ' the result can be fractional. Example with 5 units of
                                        ' measure 2 (10 base units) and stock 8: priority stock 4
                                        ' and reserved 0 gives 4/2 = 2; reserved 6 makes 10 <=
                                        ' 4+6, so 5 is kept; reserved 9 is >= 8, so 8/2 = 4.
                                        If StockDisponibleStock > 0 Then
                                            If drArticulo.CantidadMedida <> 0 Then
                                                ' The line is kept whole when its base units fit
                                                ' within the priority stock plus the amount already
                                                ' reserved for this line.
                                                If drArticulo.Cantidad * drArticulo.CantidadMedida <= StockDisponiblePrioridad + ExtraeCampo(drPedidoLinea("CantidadReservadaLinea"), 0, "dd/MM/yy") Then
                                                    drArticulo.Cantidad = drArticulo.Cantidad
                                                Else
                                                    If ExtraeCampo(drPedidoLinea("CantidadReservadaLinea"), 0, "dd/MM/yy") > 0 Then
                                                        ' When this line's reservation is at least the
                                                        ' physical stock left, the line is capped at that
                                                        ' stock.
                                                        If ExtraeCampo(drPedidoLinea("CantidadReservadaLinea"), 0, "dd/MM/yy") >= StockDisponibleStock Then
                                                            drArticulo.Cantidad = StockDisponibleStock / drArticulo.CantidadMedida
                                                        ElseIf ExtraeCampo(drPedidoLinea("CantidadReservadaLinea"), 0, "dd/MM/yy") >= StockDisponiblePrioridad + ExtraeCampo(drPedidoLinea("CantidadReservadaLinea"), 0, "dd/MM/yy") Then
                                                            drArticulo.Cantidad = ExtraeCampo(drPedidoLinea("CantidadReservadaLinea"), 0, "dd/MM/yy") / drArticulo.CantidadMedida
                                                        Else
                                                            drArticulo.Cantidad = (StockDisponiblePrioridad + ExtraeCampo(drPedidoLinea("CantidadReservadaLinea"), 0, "dd/MM/yy")) / drArticulo.CantidadMedida
                                                        End If
                                                    ElseIf StockDisponiblePrioridad + ExtraeCampo(drPedidoLinea("CantidadReservadaLinea"), 0, "dd/MM/yy") > 0 Then
                                                        drArticulo.Cantidad = (StockDisponiblePrioridad + ExtraeCampo(drPedidoLinea("CantidadReservadaLinea"), 0, "dd/MM/yy")) / drArticulo.CantidadMedida
                                                    Else
                                                        ' Nothing is available for this line, so it will not
                                                        ' be added.
                                                        drArticulo.Cantidad = 0
                                                    End If
                                                End If
                                            Else
                                                drArticulo.Cantidad = 0
                                            End If
                                        Else
                                            ' No physical stock remains after earlier lines, so
                                            ' the line will not be added.
                                            drArticulo.Cantidad = 0
                                        End If

                                        ' Records the base units given to this line, so later
                                        ' lines for the same item see less stock. The order number
                                        ' is stored only under priority control, which matches the
                                        ' filter used above.
                                        If drArticulo.Cantidad <> 0 Then
                                            dtArticulos.AddArticulosDetalleAlbaranRow(drArticulo.NArticulo, drArticulo.Talla, drArticulo.Color, drArticulo.Cantidad * drArticulo.CantidadMedida, IIf(Aplicacion.ControlarPrioridadPedidos, drArticulo.NPedido, ""))
                                        End If
                                    End If

                                    ' Only lines with a non-zero quantity are written to the
                                    ' detail and given warehouse locations.
                                    If drArticulo.Cantidad <> 0 Then
                                        Dim Aux1() As strUbicacionStock
                                        ' Aux1 starts as Nothing and is checked after the call.
                                        ' When it comes back filled, one location row is added per
                                        ' entry, keyed by the line's NConcepto and the entry's
                                        ' index.
                                        ComprobarUbicacionesFilaDetalleAlbaran(drArticulo, Aux1, "")

                                        If IsNothing(Aux1) = False Then
                                            For iUbicacion As Integer = 0 To Aux1.GetLength(0) - 1
                                                dtDetalleUbicaciones.AddDetalleUbicacionesRow(drArticulo.NConcepto, iUbicacion, Aux1(iUbicacion).NAlmacen, Aux1(iUbicacion).NomAlmacen, Aux1(iUbicacion).Pasillo, Aux1(iUbicacion).Hilera, Aux1(iUbicacion).Altura, Aux1(iUbicacion).Cantidad, Aux1(iUbicacion).Bloqueo)
                                            Next
                                        End If

                                        ' The detail row is added after its location rows, using
                                        ' the NConcepto assigned above.
                                        dtDetalleAlbaran.AddDetalleAlbaranSalidaRow(drArticulo)
                                    End If
                                End If
                            Next
                        Else

                            ' Split mode: each pending unit of a line becomes its own detail row
                            ' with quantity 1.
                            Dim iUnidad As Integer = 0
                            For Each drPedidoLinea As DataRowView In dvPedidoCab
                                If (ExtraeCampo(drPedidoLinea("CantidadPendiente"), 0, "dd/MM/yy") > 0 _
                                    And ExtraeCampo(drPedidoLinea("Cantidad"), 0, "dd/MM/yy") >= 0) _
                                    Or (ExtraeCampo(drPedidoLinea("CantidadPendiente"), 0, "dd/MM/yy") < 0 _
                                    And ExtraeCampo(drPedidoLinea("Cantidad"), 0, "dd/MM/yy") < 0) Then

                                    ' A pending quantity between 0 and 1 is raised to 1 in the
                                    ' view's row, so a fractional remainder still produces one
                                    ' unit row. Negative pending quantities make the For loop run
                                    ' zero times, so return lines produce no rows in this mode.
                                    If ExtraeCampo(drPedidoLinea("CantidadPendiente"), 0, "dd/MM/yy") > 0 And ExtraeCampo(drPedidoLinea("CantidadPendiente"), 0, "dd/MM/yy") < 1 Then drPedidoLinea("CantidadPendiente") = 1

                                    ' Each pass creates one row, so a line with 3 pending units
                                    ' uses three consecutive NLinea numbers. Each of those rows
                                    ' gets its own copy of the line's taxes.
                                    For iUnidad = 1 To ExtraeCampo(drPedidoLinea("CantidadPendiente"), 0, "dd/MM/yy")
                                        NLinea += 1

                                        'añadir tasas
                                        Dim dvTasas As New DataView(dtTasasOrigen, "NLinea=" & drPedidoLinea("NConcepto"), "NLinea", DataViewRowState.CurrentRows)
                                        For Each drTasa As DataRow In dvTasas.ToTable.Rows
                                            dtTasas.AddTasasDocumentosRow(drTasa("NArticulo"), drTasa("NTasa"), drTasa("Nombre"), drTasa("Precio"), NLinea - 1)
                                        Next
                                        'end añadir tasas

                                        Dim drArticulo As dsAplicacion.DetalleAlbaranSalidaRow = dtDetalleAlbaran.NewDetalleAlbaranSalidaRow

                                        ' Every unit row starts at quantity 1. Price, amount and
                                        ' discount fields are copied from the order line as they
                                        ' stand.
                                        drArticulo.Cantidad = 1
                                        drArticulo.NConcepto = NLinea
                                        drArticulo.NArticulo = ExtraeCampo(drPedidoLinea("NArticulo"), Nothing, "dd/MM/yy")
                                        drArticulo.Referencia = ExtraeCampo(drPedidoLinea("Referencia"), "", "dd/MM/yy")
                                        drArticulo.Concepto = ExtraeCampo(drPedidoLinea("Concepto"), "", "dd/MM/yy")
                                        drArticulo.Talla = ExtraeCampo(drPedidoLinea("Talla"), "", "dd/MM/yy")
                                        drArticulo.Color = ExtraeCampo(drPedidoLinea("Color"), "", "dd/MM/yy")
                                        drArticulo.Precio = ExtraeCampo(drPedidoLinea("Precio"), Nothing, "dd/MM/yy")
                                        drArticulo.Importe = ExtraeCampo(drPedidoLinea("Importe"), Nothing, "dd/MM/yy")
                                        drArticulo.ImporteConDto1 = ExtraeCampo(drPedidoLinea("ImporteConDto1"), Nothing, "dd/MM/yy")
                                        drArticulo.Dto = ExtraeCampo(drPedidoLinea("Dto"), Nothing, "dd/MM/yy")
                                        drArticulo.Dto2 = ExtraeCampo(drPedidoLinea("Dto2"), Nothing, "dd/MM/yy")
                                        drArticulo.NTipoIva = ExtraeCampo(drPedidoLinea("TipoIva"), Me.NTipoIva, "dd/MM/yy")
                                        drArticulo.NombreTipoIva = ExtraeCampo(drPedidoLinea("NombreTipoIva"), Me.NombreTipoIva, "dd/MM/yy")
                                        drArticulo.CodBarras = ExtraeCampo(drPedidoLinea("CodBarras"), "", "dd/MM/yy")
                                        drArticulo.CodBarras2 = ExtraeCampo(drPedidoLinea("CodBarras2"), "", "dd/MM/yy")
                                        drArticulo.ReferenciaCliente = ExtraeCampo(drPedidoLinea("ReferenciaCliente"), "", "dd/MM/yy")
                                        drArticulo.CodBarrasCliente = ExtraeCampo(drPedidoLinea("CodBarrasCliente"), "", "dd/MM/yy")
                                        drArticulo.ReferenciaProveedor = ExtraeCampo(drPedidoLinea("ReferenciaProveedor"), "", "dd/MM/yy")
                                        drArticulo.CodBarrasProveedor = ExtraeCampo(drPedidoLinea("CodBarrasProveedor"), "", "dd/MM/yy")
                                        drArticulo.NMedida = ExtraeCampo(drPedidoLinea("NMedida"), "", "dd/MM/yy")
                                        drArticulo.CantidadMedida = ExtraeCampo(drPedidoLinea("CantidadMedida"), 1, "dd/MM/yy")
                                        drArticulo.NPedido = ExtraeCampo(drPedidoLinea("NPedido"), "", "dd/MM/yy")
                                        drArticulo.NCliente = ExtraeCampo(drPedidoLinea("NCliente"), "", "dd/MM/yy")
                                        drArticulo.NombreCliente = ExtraeCampo(drPedidoLinea("NombreCliente"), "", "dd/MM/yy")
                                        drArticulo.FechaPedido = ExtraeCampo(drPedidoLinea("FechaPedido"), Now(), "dd/MM/yy")
                                        drArticulo.PorcentajeComision = ExtraeCampo(drPedidoLinea("PorcComision"), Nothing, "dd/MM/yy")
                                        drArticulo.ValorComision = ExtraeCampo(drPedidoLinea("ValorComision"), Nothing, "dd/MM/yy")
                                        drArticulo.NMotivoDevolucion = ExtraeCampo(drPedidoLinea("NMotivoDevolucion"), Nothing, "dd/MM/yy")
                                        drArticulo.ReferenciaMotivoDevolucion = ExtraeCampo(drPedidoLinea("ReferenciaMotivoDevolucion"), Nothing, "dd/MM/yy")
                                        drArticulo.NombreMotivoDevolucion = ExtraeCampo(drPedidoLinea("NombreMotivoDevolucion"), "", "dd/MM/yy")
                                        drArticulo.Coste = ExtraeCampo(drPedidoLinea("Coste"), Nothing, "dd/MM/yy")
                                        drArticulo.PrecioTarifa = ExtraeCampo(drPedidoLinea("PrecioTarifa"), 0, "dd/MM/yy")
                                        drArticulo.PrecioOfertaTarifa = ExtraeCampo(drPedidoLinea("PrecioOfertaTarifa"), 0, "dd/MM/yy")
                                        drArticulo.OfertaActivaTarifa = ExtraeCampo(drPedidoLinea("OfertaActivaTarifa"), False, "dd/MM/yy")
                                        drArticulo.NLote = ""

                                        ' The same stock check is run for each unit. Each accepted
                                        ' unit is added to dtArticulos, so later units of the same
                                        ' line see the stock reduced by CantidadMedida base units
                                        ' each time.
                                        If Aplicacion.CargarStockDisponibleAlbaranarPedidos And drArticulo.Cantidad > 0 Then
                                            Dim dtDisponible As New DataTable
                                            Dim StockDisponibleStock As Decimal = 0
                                            Dim StockDisponiblePrioridad As Decimal = 0
                                            Dim CantidadReservada As Decimal = 0
                                            ' The two stock sources are the same as in the
                                            ' single-row branch: the priority table, or the
                                            ' unblocked-stock view queried with the size and
                                            ' colour quotes doubled.
                                            If Aplicacion.ControlarPrioridadPedidos Then
                                                dwStockDisponiblePrioridad.RowFilter = "NArticulo='" & drArticulo.NArticulo & "' AND Talla='" & drArticulo.Talla & "' AND Color='" & drArticulo.Color & "'"
                                                dtDisponible = dwStockDisponiblePrioridad.ToTable
                                                If dtDisponible.Rows.Count > 0 Then
                                                    StockDisponibleStock = ExtraeCampo(dtDisponible.Rows(0)("StockDisponibleSinReservas"), 0, "dd/MM/yy")
                                                    StockDisponiblePrioridad = ExtraeCampo(dtDisponible.Rows(0)("StockDisponiblePrioridad"), 0, "dd/MM/yy")
                                                    CantidadReservada = ExtraeCampo(dtDisponible.Rows(0)("CantidadReservadaTotal"), 0, "dd/MM/yy")
                                                End If
                                            Else
                                                Call ConsultaSQL("SELECT * FROM VistaStockArticulosSinBloqueo WHERE NArticulo='" & drArticulo.NArticulo & "' AND Talla='" & Replace(drArticulo.Talla, "'", "''") & "' AND Color='" & Replace(drArticulo.Color, "'", "''") & "'", dtDisponible, -1)
                                                If dtDisponible.Rows.Count > 0 Then
                                                    StockDisponibleStock = ExtraeCampo(dtDisponible.Rows(0)("CantidadStock"), 0, "dd/MM/yy") - ExtraeCampo(dtDisponible.Rows(0)("CantidadPreparar"), 0, "dd/MM/yy")
                                                    StockDisponiblePrioridad = ExtraeCampo(dtDisponible.Rows(0)("StockDisponible"), 0, "dd/MM/yy")
                                                    CantidadReservada = ExtraeCampo(dtDisponible.Rows(0)("CantidadReservada"), 0, "dd/MM/yy")
                                                End If
                                            End If

                                            ' The same article, size and colour filter is used,
                                            ' restricted to the order only under priority control.
                                            dwArticulos.RowFilter = "NArticulo='" & drArticulo.NArticulo & "' AND Talla='" & drArticulo.Talla & "' AND Color='" & drArticulo.Color & "'" & IIf(Aplicacion.ControlarPrioridadPedidos, " AND NPedido='" & drArticulo.NPedido & "'", "")

                                            If dwArticulos.Count > 0 Then
                                                Dim CantidadAnterior As Decimal = 0
                                                For Each drArt As DataRowView In dwArticulos
                                                    CantidadAnterior += ExtraeCampo(drArt("Cantidad"), 0, "dd/MM/yy")
                                                Next

                                                StockDisponibleStock = StockDisponibleStock - CantidadAnterior
                                                StockDisponiblePrioridad = StockDisponiblePrioridad - CantidadAnterior
                                            End If

                                            ' The same decision tree as above, applied to a single
                                            ' unit. For example, with a measure of 2 and only 1
                                            ' base unit of priority stock and no reservation, the
                                            ' unit row becomes 0.5.
                                            If StockDisponibleStock > 0 Then
                                                If drArticulo.CantidadMedida <> 0 Then
                                                    If drArticulo.Cantidad * drArticulo.CantidadMedida <= StockDisponiblePrioridad + ExtraeCampo(drPedidoLinea("CantidadReservadaLinea"), 0, "dd/MM/yy") Then
                                                        drArticulo.Cantidad = drArticulo.Cantidad
                                                    Else
                                                        If ExtraeCampo(drPedidoLinea("CantidadReservadaLinea"), 0, "dd/MM/yy") > 0 Then
                                                            If ExtraeCampo(drPedidoLinea("CantidadReservadaLinea"), 0, "dd/MM/yy") >= StockDisponibleStock Then
                                                                drArticulo.Cantidad = StockDisponibleStock / drArticulo.CantidadMedida
                                                            ElseIf ExtraeCampo(drPedidoLinea("CantidadReservadaLinea"), 0, "dd/MM/yy") >= StockDisponiblePrioridad + ExtraeCampo(drPedidoLinea("CantidadReservadaLinea"), 0, "dd/MM/yy") Then
                                                                drArticulo.Cantidad = ExtraeCampo(drPedidoLinea("CantidadReservadaLinea"), 0, "dd/MM/yy") / drArticulo.CantidadMedida
                                                            Else
                                                                drArticulo.Cantidad = (StockDisponiblePrioridad + ExtraeCampo(drPedidoLinea("CantidadReservadaLinea"), 0, "dd/MM/yy")) / drArticulo.CantidadMedida
                                                            End If
                                                        ElseIf StockDisponiblePrioridad + ExtraeCampo(drPedidoLinea("CantidadReservadaLinea"), 0, "dd/MM/yy") > 0 Then
                                                            drArticulo.Cantidad = (StockDisponiblePrioridad + ExtraeCampo(drPedidoLinea("CantidadReservadaLinea"), 0, "dd/MM/yy")) / drArticulo.CantidadMedida
                                                        Else
                                                            drArticulo.Cantidad = 0
                                                        End If
                                                    End If
                                                Else
                                                    drArticulo.Cantidad = 0
                                                End If
                                            Else
                                                drArticulo.Cantidad = 0
                                            End If

                                            ' Records this unit's base units so the next unit of
                                            ' the same item sees them as taken.
                                            If drArticulo.Cantidad <> 0 Then
                                                dtArticulos.AddArticulosDetalleAlbaranRow(drArticulo.NArticulo, drArticulo.Talla, drArticulo.Color, drArticulo.Cantidad * drArticulo.CantidadMedida, IIf(Aplicacion.ControlarPrioridadPedidos, drArticulo.NPedido, ""))
                                            End If
                                        End If

                                        ' Unit rows whose quantity was cut to 0 are skipped, while
                                        ' the counter keeps advancing, so numbers can have gaps.
                                        If drArticulo.Cantidad <> 0 Then
                                            Dim Aux1() As strUbicacionStock
                                            ComprobarUbicacionesFilaDetalleAlbaran(drArticulo, Aux1, "")

                                            If IsNothing(Aux1) = False Then
                                                For iUbicacion As Integer = 0 To Aux1.GetLength(0) - 1
                                                    dtDetalleUbicaciones.AddDetalleUbicacionesRow(drArticulo.NConcepto, iUbicacion, Aux1(iUbicacion).NAlmacen, Aux1(iUbicacion).NomAlmacen, Aux1(iUbicacion).Pasillo, Aux1(iUbicacion).Hilera, Aux1(iUbicacion).Altura, Aux1(iUbicacion).Cantidad, Aux1(iUbicacion).Bloqueo)
                                                Next
                                            End If

                                            dtDetalleAlbaran.AddDetalleAlbaranSalidaRow(drArticulo)
                                        End If
                                    Next
                                End If
                            Next
                        End If

                        ' Closing row for each order: no text, all amounts zero, but it carries
                        ' the same order, customer and date references as the heading row.
                        NLinea += 1

                        dtDetalleAlbaran.AddDetalleAlbaranSalidaRow(NLinea, 0, Nothing, Nothing, Nothing, Nothing, 0, 0, 0, 0, 0, 0, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 0, 0, ExtraeCampo(drPedidoCab("NPedido"), "", "dd/MM/yy"), ExtraeCampo(drPedidoCab("NCliente"), "", "dd/MM/yy"), ExtraeCampo(drPedidoCab("NombreCliente"), "", "dd/MM/yy"), ExtraeCampo(drPedidoCab("FechaPedido"), "", "dd/MM/yy"), 0, Nothing, Nothing, 0, 0, 0, False, Nothing)
                    End If
                Next drPedido

                ' Both are called once, after the rows of every order have been added to the
                ' detail.
                Call CalcularImportes()
                Call GenerarVencimientos()
            End If
        End If

    End Sub

End Class
