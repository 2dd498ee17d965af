Imports GestionComercial.ModuloComun
Imports GestionComercial.Module1


Partial Public Class clsPreparacionPedidos

    ''' <summary>
    ''' Turns the picking run NPreparacion into delivery notes, one per customer or one per order
    ''' depending on TipoAlbaranado. It returns False as soon as a note fails to save; notes saved
    ''' earlier in the run are not undone here, and later groups are not processed. Otherwise it
    ''' returns True, including when no note was generated.
    ''' </summary>
    Public Shared Function GenerarAlbaranesPreparacion(ByVal NPreparacion As String) As Boolean
        ' Every table the notes are built from is read from this one loaded instance, and its
        ' TipoAlbaranado decides for the whole run whether groups are keyed by customer or by
        ' order.
        Dim Preparacion As New clsPreparacionPedidos(NPreparacion)
        Dim dtPedidos As New DataTable
        Dim dvDetallePreparacion As DataView, dvDetalleUbicacionesPreparado As DataView
        Dim dvDetalleBultos As DataView, dvDetalleLotes As DataView
        ' Holds one distinct date, customer and order row from dtPedidos at a time while the outer
        ' loop walks the groups.
        Dim rowDetallePedidos As DataRow
        ' Reused for every note line. Each line gets a new detached row from
        ' NewDetalleAlbaranSalidaRow, which is filled field by field and only then added to the
        ' note's table.
        Dim rowDetalleAlbaran As dsAplicacion.DetalleAlbaranSalidaRow
        ' A new instance is assigned for each group that starts a note, so no lines, packages or
        ' locations carry over from the previous group's note.
        Dim Albaran As clsAlbaranSalida
        Dim PedidoBase As clsPedidoSalida
        Dim ClienteAlbaran As clsCliente
        ' Holds the distinct orders of the current group. In customer mode it can hold several
        ' orders; in order mode it holds the one order.
        Dim dtPedidosCliente As DataTable
        Dim dvFiltroSeries As DataView
        Dim dtBultos As DataTable
        ' Running line number inside the current note. It is incremented before each use, so the
        ' first line of every note is 1. It is also the NConcepto that the note's location rows
        ' use to point at their line.
        Dim NDetalle As Integer
        ' Loaded separately for each order of the group. Its discount flags are the only values
        ' this function reads from it.
        Dim PedidoOrigen As clsPedidoSalida
        Dim dveDetallePedidos As DataRowView, dveDetalleUbicaciones As DataRowView
        ' Reused as a loop variable twice: first over the group's orders, then over the group's
        ' distinct packages. Its value after the order loop does not refer to an order.
        Dim rowDetalle As DataRow
        ' Despite its name, dveDetalleLotes is used as the loop variable over location rows in the
        ' lot branch. rowDetalleVariosLotes is the lot row itself.
        Dim dveDetalleLotes As DataRowView, rowDetalleVariosLotes As DataRow

        ' Both keys start empty. Any non-empty customer or order on the first row therefore
        ' differs from them and starts the first note.
        Dim NPedidoCliente As String = "", NPedido As String = ""
        ' Set only when a row carries a new key. It tells the block below to build a note for that
        ' key.
        Dim Generados As Boolean = False

        ' These views are reused for every group. Each later RowFilter and Sort assignment
        ' replaces the previous one instead of adding to it.
        dvDetallePreparacion = New DataView(Preparacion.dtDetallePreparacion)
        ' Picked location rows. They are filtered by the preparation line's NConcepto, and in the
        ' lot branch also by NLote, before being copied onto the note.
        dvDetalleUbicacionesPreparado = New DataView(Preparacion.dtDetalleUbicacionesPreparado)
        ' Lot rows of the preparation. A line with at least one lot row produces one note line per
        ' lot instead of a single line.
        dvDetalleLotes = New DataView(Preparacion.dtDetalleLotes)
        ' Package contents of the run. They are filtered by customer or by order to fill the
        ' note's package list and its per-package article rows.
        dvDetalleBultos = New DataView(Preparacion.dtDetalleBultos)

        ' Distinct orders of the run. The rows are sorted by customer, so each customer's orders
        ' arrive together.
        dvDetallePreparacion.Sort = "NCliente,FechaPedido,NPedido"
        ' ToTable with True keeps one row per distinct combination of the three listed columns, in
        ' the view's sort order. Example: five lines of order P1 for customer C1 with one date
        ' collapse to a single row.
        dtPedidos = dvDetallePreparacion.ToTable(True, "FechaPedido", "NCliente", "NPedido")

        ' Only the first row of each key does any work. It builds the whole note from
        ' dtPedidosCliente, so the later rows of the same key only confirm that the key has not
        ' changed.
        For Each rowDetallePedidos In dtPedidos.Rows

            ' A new note starts only when the key differs from the one on the previous row. Rows
            ' with an empty key never start a note.
            If Preparacion.TipoAlbaranado = TiposAlbaranado.Cliente Then
                ' Example in customer mode: the rows C1/P1, C1/P2 and C2/P3 start notes at the
                ' first and third rows only, giving one note for C1 holding P1 and P2, and one
                ' note for C2.
                If ExtraeCampo(rowDetallePedidos("NCliente")) <> NPedidoCliente And ExtraeCampo(rowDetallePedidos("NCliente")) <> "" Then
                    Generados = True
                    NPedidoCliente = ExtraeCampo(rowDetallePedidos("NCliente"))
                End If
            Else
                ' Example in order mode: the rows C1/P1 and C1/P2 start two separate notes, even
                ' though both orders belong to the same customer.
                If ExtraeCampo(rowDetallePedidos("NPedido")) <> NPedido And ExtraeCampo(rowDetallePedidos("NPedido")) <> "" Then
                    Generados = True
                    ' In order mode the customer is also tracked, but the order number alone
                    ' selects the lines and packages.
                    NPedidoCliente = ExtraeCampo(rowDetallePedidos("NCliente"))
                    NPedido = ExtraeCampo(rowDetallePedidos("NPedido"))
                End If
            End If

            ' Reached with True only on the first row of a new key. Every other row skips straight
            ' to the next iteration.
            If Generados Then
                ' The flag is reset at once so the next row of the same key does not start a
                ' second note.
                Generados = False

                ' Header fields are set one by one below. AsignarCodigo needs SerieAlbaran and
                ' Fecha to be already set when it runs.
                Albaran = New clsAlbaranSalida
                ' Restarting at 0 gives each note its own line numbering from 1 upwards,
                ' independent of earlier notes in the run.
                NDetalle = 0

                'Traer todos los pedidos que haya para ese cliente.
                dtPedidosCliente = New DataView(dtPedidos, IIf(Preparacion.TipoAlbaranado = TiposAlbaranado.Cliente, "NCliente='" + NPedidoCliente + "'", "NPedido='" + NPedido + "'"), "FechaPedido,NPedido", DataViewRowState.CurrentRows).ToTable
                ' The filter runs over dtPedidos with date then order-number sort, so row 0 is the
                ' group's oldest order and every later row is another order of the same customer.
                If dtPedidosCliente.Rows.Count > 0 Then
                    ' The oldest order supplies all the header data of the note.
                    PedidoBase = New clsPedidoSalida(dtPedidosCliente.Rows(0)("NPedido"))

                    ' If the base order's NPedidoModificando differs from its own number, this
                    ' group produces no note. The loop goes on and the function can still return
                    ' True.
                    If PedidoBase.NPedidoModificando = PedidoBase.NPedido Then

                        ' The order's series is kept only if it exists in the series table.
                        ' Otherwise the note falls back to series "A".
                        dvFiltroSeries = New DataView(clsAlbaranSalida.CargarTodasTablaSeries, "Serie='" & PedidoBase.SeriePedido & "'", "", DataViewRowState.CurrentRows)
                        ' ToTable is used only to count matches. One or more rows with the order's
                        ' series keep that series on the note.
                        If dvFiltroSeries.ToTable.Rows.Count > 0 Then
                            Albaran.SerieAlbaran = PedidoBase.SeriePedido
                        Else
                            Albaran.SerieAlbaran = "A"
                        End If
                        ' Now is read once, and the same value feeds the note number and the note
                        ' date, so the two always agree.
                        Albaran.Fecha = Now
                        ' The number is assigned from the series and the date, so both must be set
                        ' before this line.
                        Albaran.NAlbaran = clsAlbaranSalida.AsignarCodigo(Albaran.SerieAlbaran, Albaran.Fecha)
                        ' Customer identity, tax, payment, carrier, address and bank data all come
                        ' from the base order. The other orders of the group add only their lines
                        ' and their discount flags.
                        Albaran.NCliente = PedidoBase.NCliente
                        Albaran.NombreCliente = PedidoBase.NombreCliente
                        Albaran.Observaciones = IIf(PedidoBase.CopiarObservacionesAlAlbaran, PedidoBase.Observaciones, "")
                        ' An empty invoice number is written, so the new note starts without any
                        ' invoice reference.
                        Albaran.NFactura = ""
                        Albaran.Valorado = PedidoBase.Valorado
                        Albaran.IvaXLinea = PedidoBase.IvaXLinea
                        Albaran.Archivado = PedidoBase.Archivado
                        ' These flags are only the starting values from the base order. The order
                        ' loop below can switch either one on, but never off.
                        Albaran.Descuento = PedidoBase.Descuento
                        Albaran.Descuento2 = PedidoBase.Descuento2

                        ' This tax type belongs to the note header. Each line keeps its own
                        ' NTipoIva, copied from its preparation line.
                        Albaran.NTipoIva = PedidoBase.NTipoIva
                        Albaran.NombreTipoIva = PedidoBase.NombreTipoIva
                        Albaran.NTipoRetencion = PedidoBase.NTipoRetencion
                        Albaran.NombreTipoRetencion = PedidoBase.NombreTipoRetencion
                        ' These amounts reflect only the base order. CalcularImportes recomputes
                        ' the totals from the lines once all the lines are in.
                        Albaran.Importe = PedidoBase.Importe
                        Albaran.DescuentoProntoPago = PedidoBase.DescuentoProntoPago
                        Albaran.BaseImponible = PedidoBase.BaseImponible
                        Albaran.ImporteIva = PedidoBase.ImporteIva
                        Albaran.Total = PedidoBase.Total
                        Albaran.NFormaPago = PedidoBase.NFormaPago
                        Albaran.NombreFormaPago = PedidoBase.NombreFormaPago
                        Albaran.TipoFormaPago = PedidoBase.TipoFormaPago
                        ' Retention and surcharge amounts also come from the base order alone,
                        ' before CalcularImportes runs over the lines.
                        Albaran.ImporteRetencion = PedidoBase.ImporteRetencion
                        Albaran.ImporteRecargo = PedidoBase.ImporteRecargo
                        ' The operator is the user running the generation, not the one on the
                        ' order.
                        Albaran.NOperario = NOperarioActual
                        Albaran.NombreOperario = OperarioActual
                        Albaran.NTransportista = PedidoBase.NTransportista
                        Albaran.NombreTransportista = PedidoBase.NombreTransportista

                        ' Contact and shipping fields are taken as stored on the base order, not
                        ' reloaded from the customer record. From the customer, only its note
                        ' observations are read below.
                        Albaran.SubcuentaCliente = PedidoBase.SubcuentaCliente
                        Albaran.Email = PedidoBase.Email
                        Albaran.Fax = PedidoBase.Fax
                        Albaran.Telefono = PedidoBase.Telefono
                        Albaran.NIF = PedidoBase.NIF
                        Albaran.NombreComercialCliente = PedidoBase.NombreComercialCliente
                        Albaran.DireccionEnvio = PedidoBase.DireccionEnvio
                        Albaran.DireccionEntrega = PedidoBase.DireccionEntrega
                        Albaran.CPostal = PedidoBase.CPostal
                        Albaran.Poblacion = PedidoBase.Poblacion
                        Albaran.Provincia = PedidoBase.Provincia
                        Albaran.Pais = PedidoBase.Pais
                        Albaran.ObservacionesEnvio = PedidoBase.ObservacionesEnvio
                        Albaran.NRepresentante = PedidoBase.NRepresentante
                        Albaran.NombreRepresentante = PedidoBase.NombreRepresentante
                        Albaran.DescuentoDefectoCliente = PedidoBase.DescuentoDefectoCliente
                        Albaran.Descuento2DefectoCliente = PedidoBase.Descuento2DefectoCliente

                        ' Stores the picking run number on the note, which links each generated
                        ' note back to the run it came from.
                        Albaran.NPreparacion = NPreparacion

                        ' The package count is the highest package number of the group, not the
                        ' number of distinct packages. Numbers 1, 2 and 3 give 3, and numbers 1
                        ' and 4 give 4. With no packages, Compute yields a null, which becomes 0.
                        Albaran.Bultos = ExtraeCampo(Preparacion.dtDetalleBultos.Compute("MAX(NBulto)", IIf(Preparacion.TipoAlbaranado = TiposAlbaranado.Cliente, "NCliente='" + PedidoBase.NCliente + "'", "NPedido='" + PedidoBase.NPedido + "'")), 0)

                        ' Return data comes from the base order only. In a customer group that
                        ' mixes orders, the oldest order decides whether the note is a return.
                        Albaran.Devolucion = PedidoBase.Devolucion
                        Albaran.NMotivoDevolucionDefecto = PedidoBase.NMotivoDevolucionDefecto
                        Albaran.ReferenciaMotivoDevolucionDefecto = PedidoBase.ReferenciaMotivoDevolucionDefecto
                        Albaran.NombreMotivoDevolucionDefecto = PedidoBase.NombreMotivoDevolucionDefecto
                        Albaran.TipoCalculoDescuentoComercial = PedidoBase.TipoCalculoDescuentoComercial
                        Albaran.DatosImpresionCliente = PedidoBase.DatosImpresionCliente
                        Albaran.ImprimirObservaciones = PedidoBase.ImprimirObservaciones
                        ' The note's copy-to-invoice flag takes the order's copy-to-note setting,
                        ' so an order that copied its observations forward passes them on again.
                        Albaran.CopiarObservacionesALaFactura = PedidoBase.CopiarObservacionesAlAlbaran

                        ' Bank account details are copied as a set from the base order. None of
                        ' them is checked against the customer here.
                        Albaran.NCuentaBancaria = PedidoBase.NCuentaBancaria
                        Albaran.NombreCuentaBancaria = PedidoBase.NombreCuentaBancaria
                        Albaran.IBANCuentaBancaria = PedidoBase.IBANCuentaBancaria
                        Albaran.EntidadCuentaBancaria = PedidoBase.EntidadCuentaBancaria
                        Albaran.OficinaCuentaBancaria = PedidoBase.OficinaCuentaBancaria
                        Albaran.DCCuentaBancaria = PedidoBase.DCCuentaBancaria
                        Albaran.CuentaCuentaBancaria = PedidoBase.CuentaCuentaBancaria

                        'Observaciones del Cliente
                        ClienteAlbaran = New clsCliente(Albaran.NCliente)
                        ' The customer's note observations are added after any copied from the
                        ' order, on a new line.
                        If ClienteAlbaran.ObservacionesAlbaran <> "" Then
                            ' Example: with order observations X and customer observations Y the
                            ' result is X, a line break, then Y. With no order observations it is
                            ' just Y.
                            If Albaran.Observaciones = "" Then
                                Albaran.Observaciones = ClienteAlbaran.ObservacionesAlbaran
                            Else
                                Albaran.Observaciones += vbCrLf + ClienteAlbaran.ObservacionesAlbaran
                            End If
                        End If

                        'Articulos
                        For Each rowDetalle In dtPedidosCliente.Rows
                            ' Each order of the group is loaded here only to read its discount
                            ' flags.
                            PedidoOrigen = New clsPedidoSalida(rowDetalle("NPedido"))

                            ' The flags can only be switched on. If any order in the group has a
                            ' discount, the whole note has it.
                            If PedidoOrigen.Descuento Then Albaran.Descuento = True
                            If PedidoOrigen.Descuento2 Then Albaran.Descuento2 = True

                            'Artículos
                            dvDetallePreparacion.RowFilter = "NPedido='" & rowDetalle("NPedido") & "' AND CantidadPreparada <> 0 AND NArticulo > 0 "
                            ' Date and order number are constant under this filter, so in effect
                            ' the order's own line order is kept.
                            dvDetallePreparacion.Sort = "FechaPedido,NPedido,NConcepto"
                            ' An order with no picked lines gets neither a heading line nor a
                            ' trailing blank line.
                            If dvDetallePreparacion.Count > 0 Then
                                ' The first filtered line is used only to label the heading. The
                                ' same variable is then reassigned as the loop variable over all
                                ' of the order's lines.
                                dveDetallePedidos = dvDetallePreparacion(0)
                                ' NDetalle is the running line number used as NConcepto on the
                                ' note. It is also the key that links location rows to their line.
                                NDetalle += 1
                                ' The heading line names the order, its date and, when present,
                                ' the customer's own order number. It has no article and no
                                ' amounts.
                                Albaran.dtDetalleAlbaran.AddDetalleAlbaranSalidaRow(NDetalle, _
                                                                                    0, _
                                                                                    Nothing, _
                                                                                    "PEDIDO Nº " & dveDetallePedidos("NPedido") & " ** Fecha: " + dveDetallePedidos("FechaPedido") & IIf(ExtraeCampo(dveDetallePedidos("NPedidoCliente")) <> "", " Nº PED. CLI.: " & dveDetallePedidos("NPedidoCliente"), ""), _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    0, _
                                                                                    0, _
                                                                                    0, _
                                                                                    0, _
                                                                                    0, _
                                                                                    0, _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    0, _
                                                                                    0, _
                                                                                    0, _
                                                                                    ExtraeCampo(dveDetallePedidos("NPedido")), _
                                                                                    ExtraeCampo(dveDetallePedidos("NCliente")), _
                                                                                    ExtraeCampo(dveDetallePedidos("NombreCliente")), _
                                                                                    ExtraeCampo(dveDetallePedidos("FechaPedido")), _
                                                                                    0, _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    0, _
                                                                                    0, _
                                                                                    0, _
                                                                                    False, _
                                                                                    Nothing)

                                ' The loop variable is declared outside the loop. After the loop
                                ' it still holds the last line, and the trailing line below reads
                                ' its order data from there.
                                For Each dveDetallePedidos In dvDetallePreparacion
                                    'Sobre el detalle se puede generar una entrada o varias.
                                    dvDetalleLotes.RowFilter = "NConcepto='" & dveDetallePedidos("NConcepto") & "'"
                                    ' Sorting by lot number makes the lot lines appear in
                                    ' ascending lot order on the note.
                                    dvDetalleLotes.Sort = "NLote"
                                    ' With no lot rows the line becomes one note line carrying its
                                    ' whole picked quantity. With lots, that total is not used and
                                    ' each lot supplies its own quantity.
                                    If dvDetalleLotes.ToTable.Rows.Count = 0 Then
                                        ' The row is detached until AddDetalleAlbaranSalidaRow, so
                                        ' its fields can be set in any order before it joins the
                                        ' note's table.
                                        rowDetalleAlbaran = Albaran.dtDetalleAlbaran.NewDetalleAlbaranSalidaRow
                                        ' The counter goes up before the line is added. Its
                                        ' location rows must use the same value, so nothing may
                                        ' change NDetalle between this line and the location loop.
                                        NDetalle += 1
                                        ' A missing picked quantity becomes 0 through ExtraeCampo.
                                        rowDetalleAlbaran.Cantidad = ExtraeCampo(dveDetallePedidos("CantidadPreparada"), Nothing)
                                        ' NConcepto is the new note's line number, not the line
                                        ' number in the order.
                                        rowDetalleAlbaran.NConcepto = NDetalle
                                        rowDetalleAlbaran.NArticulo = ExtraeCampo(dveDetallePedidos("NArticulo"), Nothing)
                                        rowDetalleAlbaran.Referencia = ExtraeCampo(dveDetallePedidos("Referencia"), "")
                                        rowDetalleAlbaran.Concepto = ExtraeCampo(dveDetallePedidos("Concepto"), "")
                                        rowDetalleAlbaran.Talla = ExtraeCampo(dveDetallePedidos("Talla"), "")
                                        rowDetalleAlbaran.Color = ExtraeCampo(dveDetallePedidos("Color"), "")
                                        rowDetalleAlbaran.Precio = ExtraeCampo(dveDetallePedidos("Precio"), Nothing)
                                        rowDetalleAlbaran.Importe = ExtraeCampo(dveDetallePedidos("Importe"), Nothing)
                                        rowDetalleAlbaran.ImporteConDto1 = ExtraeCampo(dveDetallePedidos("ImporteConDto1"), Nothing)
                                        rowDetalleAlbaran.Dto = ExtraeCampo(dveDetallePedidos("Dto"), Nothing)
                                        rowDetalleAlbaran.Dto2 = ExtraeCampo(dveDetallePedidos("Dto2"), Nothing)
                                        ' Fields read with one-argument ExtraeCampo rely on that
                                        ' helper's own default. The others state their fallback
                                        ' explicitly, such as an empty string or 0.
                                        rowDetalleAlbaran.NTipoIva = ExtraeCampo(dveDetallePedidos("NTipoIva"))
                                        rowDetalleAlbaran.NombreTipoIva = ExtraeCampo(dveDetallePedidos("NombreTipoIva"), "")
                                        rowDetalleAlbaran.CodBarras = ExtraeCampo(dveDetallePedidos("CodBarras"), "")
                                        rowDetalleAlbaran.CodBarras2 = ExtraeCampo(dveDetallePedidos("CodBarras2"), "")
                                        rowDetalleAlbaran.ReferenciaCliente = ExtraeCampo(dveDetallePedidos("ReferenciaCliente"))
                                        rowDetalleAlbaran.CodBarrasCliente = ExtraeCampo(dveDetallePedidos("CodBarrasCliente"))
                                        rowDetalleAlbaran.ReferenciaProveedor = ExtraeCampo(dveDetallePedidos("ReferenciaProveedor"))
                                        rowDetalleAlbaran.CodBarrasProveedor = ExtraeCampo(dveDetallePedidos("CodBarrasProveedor"))
                                        rowDetalleAlbaran.NMedida = ExtraeCampo(dveDetallePedidos("NMedida"), "")
                                        ' A missing measure quantity falls back to 1 here, whereas
                                        ' the package article rows further down fall back to 0.
                                        rowDetalleAlbaran.CantidadMedida = ExtraeCampo(dveDetallePedidos("CantidadMedida"), 1)
                                        rowDetalleAlbaran.NPedido = ExtraeCampo(dveDetallePedidos("NPedido"))
                                        rowDetalleAlbaran.NCliente = ExtraeCampo(dveDetallePedidos("NCliente"))
                                        rowDetalleAlbaran.NombreCliente = ExtraeCampo(dveDetallePedidos("NombreCliente"))
                                        ' An order line with no stored date takes the current
                                        ' time, so every note line has a date.
                                        rowDetalleAlbaran.FechaPedido = ExtraeCampo(dveDetallePedidos("FechaPedido"), Now)
                                        rowDetalleAlbaran.PorcentajeComision = ExtraeCampo(dveDetallePedidos("PorcentajeComision"), Nothing)
                                        rowDetalleAlbaran.ValorComision = ExtraeCampo(dveDetallePedidos("ValorComision"), Nothing)
                                        rowDetalleAlbaran.NMotivoDevolucion = ExtraeCampo(dveDetallePedidos("NMotivoDevolucion"), Nothing)
                                        rowDetalleAlbaran.ReferenciaMotivoDevolucion = ExtraeCampo(dveDetallePedidos("ReferenciaMotivoDevolucion"), "")
                                        rowDetalleAlbaran.NombreMotivoDevolucion = ExtraeCampo(dveDetallePedidos("NombreMotivoDevolucion"), "")
                                        rowDetalleAlbaran.Coste = ExtraeCampo(dveDetallePedidos("Coste"))
                                        rowDetalleAlbaran.PrecioTarifa = ExtraeCampo(dveDetallePedidos("PrecioTarifa"), 0)
                                        rowDetalleAlbaran.PrecioOfertaTarifa = ExtraeCampo(dveDetallePedidos("PrecioOfertaTarifa"), 0)
                                        rowDetalleAlbaran.OfertaActivaTarifa = ExtraeCampo(dveDetallePedidos("OfertaActivaTarifa"), False)
                                        ' Added before its locations are created. Both use the
                                        ' same NDetalle, and that shared value is what joins a
                                        ' line to its locations on the note.
                                        Albaran.dtDetalleAlbaran.AddDetalleAlbaranSalidaRow(rowDetalleAlbaran)

                                        ' Location rows are created only for lines that move
                                        ' stock.
                                        If rowDetalleAlbaran.Cantidad <> 0 Then
                                            'Crear el detalle de ubicaciones.
                                            dvDetalleUbicacionesPreparado.RowFilter = "NConcepto='" & ExtraeCampo(dveDetallePedidos("NConcepto"), "-1") & "'"
                                            ' The location rows are matched by the preparation
                                            ' line's NConcepto, but are written under the note's
                                            ' NDetalle, which remaps the key from preparation
                                            ' numbering to note numbering.
                                            If dvDetalleUbicacionesPreparado.Count > 0 Then
                                                ' Declared inside the block, so location numbering
                                                ' restarts at 0 for every note line.
                                                Dim nUbicacion As Integer = 0
                                                ' Locations are numbered from 0 within each note
                                                ' line.
                                                For Each dveDetalleUbicaciones In dvDetalleUbicacionesPreparado
                                                    ' Only NAlmacen and Cantidad pass through
                                                    ' ExtraeCampo with a fallback of 0. The name, aisle,
                                                    ' row, height and lock fields are passed as they
                                                    ' are.
                                                    Albaran.dtDetalleUbicaciones.AddDetalleUbicacionesRow(NDetalle, _
                                                                                                          nUbicacion, _
                                                                                                          ExtraeCampo(dveDetalleUbicaciones("NAlmacen"), 0), _
                                                                                                          dveDetalleUbicaciones("NombreAlmacen"), _
                                                                                                          dveDetalleUbicaciones("NPasillo"), _
                                                                                                          dveDetalleUbicaciones("Hilera"), _
                                                                                                          dveDetalleUbicaciones("Altura"), _
                                                                                                          ExtraeCampo(dveDetalleUbicaciones("Cantidad"), 0), _
                                                                                                          dveDetalleUbicaciones("Bloqueo"))
                                                    ' Example: three picked locations for one line get
                                                    ' location numbers 0, 1 and 2 under that line's
                                                    ' NDetalle.
                                                    nUbicacion += 1
                                                Next
                                            End If

                                        End If

                                    Else
                                        ' Each lot row supplies its own quantity and lot number.
                                        ' Every other field is copied from the preparation line.
                                        For Each rowDetalleVariosLotes In dvDetalleLotes.ToTable.Rows
                                            ' A new detached row for each lot. Only Cantidad and
                                            ' NLote differ between the lot lines of the same
                                            ' preparation line.
                                            rowDetalleAlbaran = Albaran.dtDetalleAlbaran.NewDetalleAlbaranSalidaRow
                                            NDetalle += 1
                                            ' Here the quantity is the lot's picked quantity, not
                                            ' the line's total. A lot with 0 picked still gets a
                                            ' note line but no locations.
                                            rowDetalleAlbaran.Cantidad = ExtraeCampo(rowDetalleVariosLotes("CantidadPreparada"), Nothing)
                                            rowDetalleAlbaran.NConcepto = NDetalle
                                            rowDetalleAlbaran.NArticulo = ExtraeCampo(dveDetallePedidos("NArticulo"), Nothing)
                                            rowDetalleAlbaran.Referencia = ExtraeCampo(dveDetallePedidos("Referencia"), "")
                                            rowDetalleAlbaran.Concepto = ExtraeCampo(dveDetallePedidos("Concepto"), "")
                                            rowDetalleAlbaran.Talla = ExtraeCampo(dveDetallePedidos("Talla"), "")
                                            rowDetalleAlbaran.Color = ExtraeCampo(dveDetallePedidos("Color"), "")
                                            rowDetalleAlbaran.Precio = ExtraeCampo(dveDetallePedidos("Precio"), Nothing)
                                            rowDetalleAlbaran.Importe = ExtraeCampo(dveDetallePedidos("Importe"), Nothing)
                                            rowDetalleAlbaran.ImporteConDto1 = ExtraeCampo(dveDetallePedidos("ImporteConDto1"), Nothing)
                                            rowDetalleAlbaran.Dto = ExtraeCampo(dveDetallePedidos("Dto"), Nothing)
                                            rowDetalleAlbaran.Dto2 = ExtraeCampo(dveDetallePedidos("Dto2"), Nothing)
                                            rowDetalleAlbaran.NTipoIva = ExtraeCampo(dveDetallePedidos("NTipoIva"))
                                            rowDetalleAlbaran.NombreTipoIva = ExtraeCampo(dveDetallePedidos("NombreTipoIva"), "")
                                            rowDetalleAlbaran.CodBarras = ExtraeCampo(dveDetallePedidos("CodBarras"), "")
                                            rowDetalleAlbaran.CodBarras2 = ExtraeCampo(dveDetallePedidos("CodBarras2"), "")
                                            rowDetalleAlbaran.ReferenciaCliente = ExtraeCampo(dveDetallePedidos("ReferenciaCliente"))
                                            rowDetalleAlbaran.CodBarrasCliente = ExtraeCampo(dveDetallePedidos("CodBarrasCliente"))
                                            rowDetalleAlbaran.ReferenciaProveedor = ExtraeCampo(dveDetallePedidos("ReferenciaProveedor"))
                                            rowDetalleAlbaran.CodBarrasProveedor = ExtraeCampo(dveDetallePedidos("CodBarrasProveedor"))
                                            rowDetalleAlbaran.NMedida = ExtraeCampo(dveDetallePedidos("NMedida"), "")
                                            rowDetalleAlbaran.CantidadMedida = ExtraeCampo(dveDetallePedidos("CantidadMedida"), 1)
                                            rowDetalleAlbaran.NPedido = ExtraeCampo(dveDetallePedidos("NPedido"))
                                            rowDetalleAlbaran.NCliente = ExtraeCampo(dveDetallePedidos("NCliente"))
                                            rowDetalleAlbaran.NombreCliente = ExtraeCampo(dveDetallePedidos("NombreCliente"))
                                            rowDetalleAlbaran.FechaPedido = ExtraeCampo(dveDetallePedidos("FechaPedido"), Now)
                                            rowDetalleAlbaran.PorcentajeComision = ExtraeCampo(dveDetallePedidos("PorcentajeComision"), Nothing)
                                            rowDetalleAlbaran.ValorComision = ExtraeCampo(dveDetallePedidos("ValorComision"), Nothing)
                                            rowDetalleAlbaran.NMotivoDevolucion = ExtraeCampo(dveDetallePedidos("NMotivoDevolucion"), Nothing)
                                            rowDetalleAlbaran.ReferenciaMotivoDevolucion = ExtraeCampo(dveDetallePedidos("ReferenciaMotivoDevolucion"), "")
                                            rowDetalleAlbaran.NombreMotivoDevolucion = ExtraeCampo(dveDetallePedidos("NombreMotivoDevolucion"), "")
                                            rowDetalleAlbaran.Coste = ExtraeCampo(dveDetallePedidos("Coste"))
                                            rowDetalleAlbaran.PrecioTarifa = ExtraeCampo(dveDetallePedidos("PrecioTarifa"), 0)
                                            rowDetalleAlbaran.PrecioOfertaTarifa = ExtraeCampo(dveDetallePedidos("PrecioOfertaTarifa"), 0)
                                            rowDetalleAlbaran.OfertaActivaTarifa = ExtraeCampo(dveDetallePedidos("OfertaActivaTarifa"), False)

                                            ' NLote is set only in this branch. Lines without lots
                                            ' leave it at whatever default the new row has.
                                            rowDetalleAlbaran.NLote = ExtraeCampo(rowDetalleVariosLotes("NLote"), Nothing)
                                            Albaran.dtDetalleAlbaran.AddDetalleAlbaranSalidaRow(rowDetalleAlbaran)

                                            If rowDetalleAlbaran.Cantidad <> 0 Then
                                                'Crear el detalle de ubicaciones.
                                                dvDetalleUbicacionesPreparado.RowFilter = "NConcepto='" & ExtraeCampo(dveDetallePedidos("NConcepto"), "-1") & "' AND NLote='" & rowDetalleAlbaran.NLote & "'"
                                                ' Because of the added lot condition, each lot line
                                                ' gets only the locations picked for that lot, not
                                                ' every location of the preparation line.
                                                If dvDetalleUbicacionesPreparado.Count > 0 Then
                                                    Dim nUbicacion As Integer = 0
                                                    ' The loop walks location rows of the preparation.
                                                    ' They are copied under this lot's note line number,
                                                    ' numbered from 0.
                                                    For Each dveDetalleLotes In dvDetalleUbicacionesPreparado
                                                        Albaran.dtDetalleUbicaciones.AddDetalleUbicacionesRow(NDetalle, _
                                                                                                              nUbicacion, _
                                                                                                              ExtraeCampo(dveDetalleLotes("NAlmacen"), 0), _
                                                                                                              dveDetalleLotes("NombreAlmacen"), _
                                                                                                              dveDetalleLotes("NPasillo"), _
                                                                                                              dveDetalleLotes("Hilera"), _
                                                                                                              dveDetalleLotes("Altura"), _
                                                                                                              ExtraeCampo(dveDetalleLotes("Cantidad"), 0), _
                                                                                                              dveDetalleLotes("Bloqueo"))
                                                        ' Numbering restarts at 0 for each lot line, because
                                                        ' nUbicacion is declared anew for every lot.
                                                        nUbicacion += 1
                                                    Next
                                                End If

                                            End If
                                        Next
                                    End If

                                Next

                                ' This is a blank line without an article that closes each order's
                                ' block. It still carries the order number, customer and date.
                                NDetalle += 1
                                ' Apart from the line number and the four order fields, every
                                ' value here is empty, zero or False, so this line carries no
                                ' article, quantity or price.
                                Albaran.dtDetalleAlbaran.AddDetalleAlbaranSalidaRow(NDetalle, _
                                                                                    0, _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    0, _
                                                                                    0, _
                                                                                    0, _
                                                                                    0, _
                                                                                    0, _
                                                                                    0, _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    0, _
                                                                                    0, _
                                                                                    0, _
                                                                                    ExtraeCampo(dveDetallePedidos("NPedido")), _
                                                                                    ExtraeCampo(dveDetallePedidos("NCliente")), _
                                                                                    ExtraeCampo(dveDetallePedidos("NombreCliente")), _
                                                                                    ExtraeCampo(dveDetallePedidos("FechaPedido")), _
                                                                                    0, _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    0, _
                                                                                    0, _
                                                                                    0, _
                                                                                    False, _
                                                                                    Nothing)

                            End If


                        Next

                        ' Totals are calculated only after every order's lines are in. Due dates
                        ' are generated afterwards, from those totals.
                        Albaran.CalcularImportes()
                        ' Runs after CalcularImportes, so due dates are based on the recalculated
                        ' totals and not on the amounts copied from the base order.
                        Albaran.GenerarVencimientos()


                        'Bultos
                        dvDetalleBultos.RowFilter = IIf(Preparacion.TipoAlbaranado = TiposAlbaranado.Cliente, "NCliente='" + NPedidoCliente + "'", "NPedido='" + NPedido + "'")
                        ' Sorting by NCliente, NPedido and NBulto keeps the packages in number
                        ' order within each order, and the distinct table below keeps that order.
                        dvDetalleBultos.Sort = "NCliente,NPedido,NBulto"
                        ' The distinct is over all listed columns. A package appears once only if
                        ' its type and size match on all of its rows.
                        dtBultos = dvDetalleBultos.ToTable(True, "NBulto", "NTipoBulto", "ReferenciaTipoBulto", "NombreTipoBulto", "Ancho", "Alto", "Profundo")
                        ' Example: package 1 with two article rows of the same type and size gives
                        ' one package row here, while the content loop below gives two rows.
                        For Each rowDetalle In dtBultos.Rows
                            ' Alto is passed before Ancho, each read from its own column. The
                            ' trailing False is the same for every package row.
                            Albaran.dtBultos.AddDetalleBultosAlbaranRow(ExtraeCampo(rowDetalle("NBulto"), 0), _
                                                                        ExtraeCampo(rowDetalle("NTipoBulto"), 0), _
                                                                        ExtraeCampo(rowDetalle("ReferenciaTipoBulto"), ""), _
                                                                        ExtraeCampo(rowDetalle("NombreTipoBulto"), ""), _
                                                                        ExtraeCampo(rowDetalle("Alto"), 0), _
                                                                        ExtraeCampo(rowDetalle("Ancho"), 0), _
                                                                        ExtraeCampo(rowDetalle("Profundo"), 0), False)
                        Next

                        'Detalle de artículos en bultos
                        dvDetalleBultos.RowFilter = IIf(Preparacion.TipoAlbaranado = TiposAlbaranado.Cliente, "NCliente='" + NPedidoCliente + "'", "NPedido='" + NPedido + "'")
                        dvDetalleBultos.Sort = "NCliente,NPedido,NBulto"
                        ' Unlike the package list, every content row is kept here. A package
                        ' holding several articles gives several rows.
                        For Each rowDetalle In dvDetalleBultos.ToTable.Rows
                            ' Here NArticulo falls back to an empty string and CantidadMedida to
                            ' 0, unlike the note lines, where CantidadMedida falls back to 1.
                            Albaran.dtDetalleArticulosBultos.AddDetalleArticulosBultosAlbaranRow(ExtraeCampo(rowDetalle("NBulto"), 0), _
                                                                           ExtraeCampo(rowDetalle("NArticulo"), ""), _
                                                                           ExtraeCampo(rowDetalle("Referencia"), ""), _
                                                                           ExtraeCampo(rowDetalle("NombreArticulo"), ""), _
                                                                           ExtraeCampo(rowDetalle("Talla"), ""), _
                                                                           ExtraeCampo(rowDetalle("Color"), ""), _
                                                                           ExtraeCampo(rowDetalle("Cantidad"), 0), _
                                                                           ExtraeCampo(rowDetalle("NMedida"), ""), _
                                                                           ExtraeCampo(rowDetalle("CantidadMedida"), 0))
                        Next


                        'Guardar el albarán
                        If Not Albaran.Guardar("", True) Then
                            ' Guardar receives an empty string and True. A False result ends the
                            ' whole run at this point, with the current group's note unsaved.
                            Return False
                        End If

                    End If

                End If

            End If

        Next

        ' True only means that no save failed. It does not mean that a note was created.
        Return True

    End Function


End Class
