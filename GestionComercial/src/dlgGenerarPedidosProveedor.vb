''' <summary>
''' Lists stock shortfalls for a set of outbound order lines and turns the quantities the user
''' confirms into supplier (inbound) orders. On load, each distinct article, size and colour in
''' FilasConceptos is checked once against availability computed from all matching lines of Pedido.
''' Any article that cannot be served from current stock gets a grid row prefilled with cost price,
''' last supplier and a default target order. The user adjusts quantities, suppliers and target
''' orders in the grid. Saving groups the rows by supplier and target order, saves one inbound order
''' per group and then opens the inbound orders list filtered to the generated orders.
''' </summary>
Public Class dlgGenerarPedidosProveedor
    ''' <summary>
    ''' Outbound order being supplied: its detail table is scanned for quantity totals, and its
    ''' number and dates are passed to the availability calculation.
    ''' </summary>
    Public Pedido As New clsPedidoSalida

    ''' <summary>
    ''' Outbound detail rows to check; the caller must fill it before the form loads, because Load
    ''' reads it.
    ''' </summary>
    Public FilasConceptos As New ArrayList
    ''' <summary>
    ''' Editing control that last had a TextChanged handler attached, kept so the handler can be
    ''' removed before the grid shows another editor.
    ''' </summary>
    Private EditingControlTexto As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' Column visibility and the supplier list are set up before the stock check, because that
    ''' check writes supplier values into combo cells and reads their pending orders.
    ''' </summary>
    Private Sub dlgGenerarPedidosProveedor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ConfiguracionVersionModulos()

        CargarComboProveedores()

        ' Several lines of one order can share an article, size and colour; the check already
        ' totals every matching line, so each combination is checked only once.
        Dim Procesados As New ArrayList
        For Each FilaPedido As dsAplicacion.DetallePedidoSalidaRow In FilasConceptos
            ' The key joins the three values with tabs, so article 12 with size "S" and colour
            ' "Red" gives "12<tab>S<tab>Red".
            Dim Clave As String = FilaPedido("NArticulo").ToString & vbTab & FilaPedido("Talla").ToString & vbTab & FilaPedido("Color").ToString
            If Not Procesados.Contains(Clave) Then
                Procesados.Add(Clave)
                ComprobarStockDisponibleFila(FilaPedido)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds a typed detail row from a grid row so it can be passed to other code or added to an
    ''' inbound order. The row comes from a new, empty table and is never added to it. Text cells go
    ''' through ExtraeCampo and numeric cells through TextoNumerico, with "0" as the fallback, so
    ''' blank quantity and price cells become 0. This is the inverse of AsignarDatosFilaTabla.
    ''' </summary>
    Private Function AsignarDatosTablaFila(ByRef FilaGrid As DataGridViewRow) As dsAplicacion.DetallePedidoSalidaRow
        Dim DtTabla As New dsAplicacion.DetallePedidoSalidaDataTable
        Dim row As dsAplicacion.DetallePedidoSalidaRow
        row = DtTabla.NewDetallePedidoSalidaRow

        ' The line number is the row's current grid position, so it changes after the grid is
        ' sorted.
        row.NConcepto = FilaGrid.Index
        ' The article number is kept in the row's Tag, not in a cell; AsignarDatosFilaTabla writes
        ' it there as a string.
        row.NArticulo = TextoNumerico(FilaGrid.Tag)
        row.Referencia = ExtraeCampo(FilaGrid.Cells(cReferencia.Name).Value, "", "dd/MM/yy")
        row.CodBarras = ExtraeCampo(FilaGrid.Cells(cCodBarras.Name).Value, "", "dd/MM/yy")
        row.CodBarras2 = ExtraeCampo(FilaGrid.Cells(cCodBarras2.Name).Value, "", "dd/MM/yy")
        row.ReferenciaCliente = ExtraeCampo(FilaGrid.Cells(cReferenciaCliente.Name).Value, "", "dd/MM/yy")
        row.CodBarrasCliente = ExtraeCampo(FilaGrid.Cells(cCodBarrasCliente.Name).Value, "", "dd/MM/yy")
        row.ReferenciaProveedor = ExtraeCampo(FilaGrid.Cells(cReferenciaProveedor.Name).Value, "", "dd/MM/yy")
        row.CodBarrasProveedor = ExtraeCampo(FilaGrid.Cells(cCodBarrasProveedor.Name).Value, "", "dd/MM/yy")
        row.Concepto = ExtraeCampo(FilaGrid.Cells(cArticulo.Name).Value, "", "dd/MM/yy")
        row.Color = ExtraeCampo(FilaGrid.Cells(cColor.Name).Value, "", "dd/MM/yy")
        row.Talla = ExtraeCampo(FilaGrid.Cells(cTalla.Name).Value, "", "dd/MM/yy")
        row.Cantidad = TextoNumerico(FilaGrid.Cells(cCantidad.Name).Value, "0")
        row.CantidadPreparar = TextoNumerico(FilaGrid.Cells(cCantidadPreparar.Name).Value, "0")
        row.CantidadReservada = TextoNumerico(FilaGrid.Cells(cCantidadReservada.Name).Value, "0")
        row.CantidadServida = TextoNumerico(FilaGrid.Cells(cCantidadServida.Name).Value, "0")
        row.NMedida = ExtraeCampo(FilaGrid.Cells(CMedida.Name).Value, "", "dd/MM/yy")
        row.CantidadMedida = TextoNumerico(FilaGrid.Cells(cCantidadMedida.Name).Value, "0")
        row.Precio = TextoNumerico(FilaGrid.Cells(cPrecio.Name).Value, "0")
        row.Dto = TextoNumerico(FilaGrid.Cells(cDto.Name).Value, "0")
        row.Dto2 = TextoNumerico(FilaGrid.Cells(cDto2.Name).Value, "0")
        row.Importe = TextoNumerico(FilaGrid.Cells(cImporte.Name).Value, "0")
        row.ImporteConDto1 = TextoNumerico(FilaGrid.Cells(cImporteConDto1.Name).Value, "0")
        row.NombreTipoIva = ExtraeCampo(FilaGrid.Cells(cTipoIva.Name).Value, "", "dd/MM/yy")
        row.NTipoIva = ExtraeCampo(FilaGrid.Cells(cNTipoIva.Name).Value, "", "dd/MM/yy")
        row.PorcentajeComision = TextoNumerico(FilaGrid.Cells(cPorcCom.Name).Value, "0")
        row.ValorComision = TextoNumerico(FilaGrid.Cells(cValCom.Name).Value, "0")
        ' The return reason columns are read with plain casts and no fallback, unlike the cells
        ' above.
        row.NMotivoDevolucion = CInt(FilaGrid.Cells(cNMotivoDevolucion.Name).Value)
        row.NombreMotivoDevolucion = CStr(FilaGrid.Cells(cMotivoDevolucion.Name).Value)

        Return row
    End Function
    ''' <summary>
    ''' Fills a grid row from a typed detail row. Zero quantities, prices, discounts, amounts and
    ''' commissions are shown as blank cells, which AsignarDatosTablaFila reads back as 0. Prices,
    ''' amounts and commissions use the sales decimals format.
    ''' </summary>
    Private Sub AsignarDatosFilaTabla(ByRef Row As dsAplicacion.DetallePedidoSalidaRow, ByRef FilaGrid As DataGridViewRow)
        ' The article number goes into the Tag so that AsignarDatosTablaFila can read it back.
        FilaGrid.Tag = CStr(Row.NArticulo)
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
        ' For example, a Cantidad of 0 shows as an empty cell, while 5 shows as "5".
        FilaGrid.Cells(cCantidad.Name).Value = CStr(IIf(Row.Cantidad = 0, "", Row.Cantidad))
        FilaGrid.Cells(cCantidadPreparar.Name).Value = CStr(IIf(Row.CantidadPreparar = 0, "", Row.CantidadPreparar))
        FilaGrid.Cells(cCantidadReservada.Name).Value = CStr(IIf(Row.CantidadReservada = 0, "", Row.CantidadReservada))
        FilaGrid.Cells(cCantidadServida.Name).Value = CStr(IIf(Row.CantidadServida = 0, "", Row.CantidadServida))
        FilaGrid.Cells(CMedida.Name).Value = Row.NMedida
        ' The measure quantity is always written, even when it is zero.
        FilaGrid.Cells(cCantidadMedida.Name).Value = CStr(Row.CantidadMedida)
        ' The stock check later overwrites this cell with the cost price in the purchase decimals
        ' format.
        FilaGrid.Cells(cPrecio.Name).Value = IIf(Row.Precio = 0, "", Row.Precio.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cDto.Name).Value = IIf(Row.Dto = 0, "", Row.Dto.ToString)
        FilaGrid.Cells(cDto2.Name).Value = IIf(Row.Dto2 = 0, "", Row.Dto2.ToString)
        FilaGrid.Cells(cImporte.Name).Value = IIf(Row.Importe = 0, "", Row.Importe.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cImporteConDto1.Name).Value = IIf(Row.ImporteConDto1 = 0, "", Row.ImporteConDto1.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cTipoIva.Name).Value = Row.NombreTipoIva
        FilaGrid.Cells(cNTipoIva.Name).Value = Row.NTipoIva
        FilaGrid.Cells(cPorcCom.Name).Value = IIf(Row.PorcentajeComision = 0, "", Row.PorcentajeComision.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cValCom.Name).Value = IIf(Row.ValorComision = 0, "", Row.ValorComision.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cNMotivoDevolucion.Name).Value = Row.NMotivoDevolucion
        FilaGrid.Cells(cMotivoDevolucion.Name).Value = Row.NombreMotivoDevolucion

    End Sub
    ''' <summary>
    ''' Loads supplier names and numbers once and binds the same table both to the grid's supplier
    ''' combo column and to the combo used for bulk assignment.
    ''' </summary>
    Private Sub CargarComboProveedores()
        ' A typed table is used only as the container for the query result; its rows hold the
        ' Nombre and nProveedor columns of the query.
        Dim dtModelos As New dsAplicacion.IvaDataTable

        ConsultaSQL("SELECT Nombre,nProveedor FROM Proveedores ORDER BY Nombre", dtModelos)

        Me.cProveedor.DataSource = dtModelos
        Me.cProveedor.DisplayMember = "Nombre"
        Me.cProveedor.ValueMember = "nProveedor"

        ' Both controls share one DataTable, so they always list the same suppliers in name order.
        Me.cbProveedores.DataSource = dtModelos
        Me.cbProveedores.DisplayMember = "Nombre"
        Me.cbProveedores.ValueMember = "nProveedor"

        ' NullValue only changes what an empty supplier cell displays (text taken from the first
        ' item). The cell value itself stays Nothing, which the save check relies on.
        If Me.cProveedor.Items.Count > 0 Then
            Me.cProveedor.DefaultCellStyle.NullValue = ExtraeCampo(Me.cProveedor.Items(0), "", "dd/MM/yy")
        End If
        ' The bulk assignment combo starts on the first supplier, so Button1 always has a value to
        ' assign when at least one supplier exists.
        If Me.cbProveedores.Items.Count > 0 Then
            Me.cbProveedores.SelectedIndex = 0
        End If

    End Sub
    ''' <summary>
    ''' Adds a grid row when the article in Fila cannot be served from current stock. It runs only
    ''' when order priority control is enabled and the line has an article. Quantities of every line
    ''' of Pedido with the same article, size and colour are converted to base units and totalled.
    ''' DisponibilidadServirArticulo turns these totals into pending and available figures. Those
    ''' figures are converted back to Fila's measure units for the tooltip and for the suggested
    ''' quantity.
    ''' </summary>
    Private Sub ComprobarStockDisponibleFila(ByVal Fila As dsAplicacion.DetallePedidoSalidaRow)
        ' With priority control off, no rows are added and the grid stays empty.
        If Aplicacion.ControlarPrioridadPedidos Then

            Dim row As dsAplicacion.DetallePedidoSalidaRow = Fila

            Dim CantidadPedidaTotal As Decimal = 0
            Dim CantidadServidaTotal As Decimal = 0
            Dim CantidadPreparadaTotal As Decimal = 0
            Dim CantidadReservadaTotal As Decimal = 0

            Dim CantidadStock As Decimal = 0

            Dim Observaciones As String = ""

            Dim Articulo As New clsDatosArticulo

            ' Lines without an article (NArticulo 0 or less) are never checked.
            If row.NArticulo > 0 Then

                Articulo.CargarDatosDesdeColumna(row.NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, row.Talla, row.Color, row.NMedida, )

                'Cantidades Pedidas
                Dim Cantidades As New DataView(Me.Pedido.dtDetallePedido, "NArticulo='" & row.NArticulo.ToString & "' AND Talla='" & Replace(row.Talla, "'", "''") & "' AND Color='" & Replace(row.Color, "'", "''") & "'", "", DataViewRowState.CurrentRows)

                ' Quantities are multiplied by CantidadMedida so that lines entered in different
                ' measures add up in base units. A zero measure counts as 1. For example, 3 boxes
                ' of 6 plus 4 loose units total 22.
                If Cantidades.Count > 0 Then
                    For Each Cantidad As DataRowView In Cantidades
                        Dim Medida As Decimal = CDec(Cantidad("CantidadMedida"))
                        If Medida = 0 Then Medida = 1
                        CantidadPedidaTotal += Cantidad("Cantidad") * Medida
                        CantidadServidaTotal += Cantidad("CantidadServida") * Medida
                        CantidadPreparadaTotal += Cantidad("CantidadPreparar") * Medida
                        CantidadReservadaTotal += Cantidad("CantidadReservada") * Medida
                    Next
                End If

                Dim DispArticuloAlbaran As clsPedidoSalida.DisponibilidadArticulo

                ' Availability for the article is computed from the totals together with this
                ' order's number, order date and delivery date.
                DispArticuloAlbaran = clsPedidoSalida.DisponibilidadServirArticulo(row.NArticulo, row.Talla, row.Color, CantidadPedidaTotal, CantidadServidaTotal, CantidadPreparadaTotal, CantidadReservadaTotal, Pedido.NPedido, Pedido.FechaPedido, Pedido.FechaEntrega)


                ' This writes 1 into Fila itself, so the divisions below never divide by zero, and
                ' the grid row copied from Fila shows 1.
                If row.CantidadMedida = 0 Then row.CantidadMedida = 1

                ' Each figure is divided by the line's measure to show it in the units the line
                ' was entered in. For example, 24 pending units with a measure of 6 show as 4.
                Observaciones = "Cantidad Pendiente Servir:   " & vbTab & (DispArticuloAlbaran.CantidadPendienteServir / row.CantidadMedida).ToString
                Observaciones += vbNewLine & "Cantidad Disponible Actual:  " & vbTab & (DispArticuloAlbaran.CantidadDisponible / row.CantidadMedida).ToString
                Observaciones += vbNewLine & "Cant. Disp. a Fecha Entrega: " & vbTab & (DispArticuloAlbaran.CantidadDisponiblePotencialEntrega / row.CantidadMedida).ToString
                Observaciones += vbNewLine & "Cant. Disponible Potencial:  " & vbTab & (DispArticuloAlbaran.CantidadDisponiblePotencialTotal / row.CantidadMedida).ToString
                Observaciones += vbNewLine

                ' Nothing is added when nothing is pending. Nothing is added either when the
                ' pending quantity fits in the quantity available now.
                If CantidadPedidaTotal >= 0 Then
                    If DispArticuloAlbaran.CantidadPendienteServir > 0 Then
                        ' Each later branch adds a row and marks the quantity cell with a
                        ' different colour for how far the shortfall goes. The row is copied from
                        ' Fila, and its supplier, cost price, tooltip and default target order are
                        ' then set.
                        If DispArticuloAlbaran.CantidadPendienteServir <= DispArticuloAlbaran.CantidadDisponible Then
                            'Ok
                        ElseIf DispArticuloAlbaran.CantidadPendienteServir <= DispArticuloAlbaran.CantidadDisponiblePotencialEntrega Then
                            ' Pending can be covered by what will be available at the delivery
                            ' date, so the suggested purchase quantity is 0.
                            Me.dgConceptos.Rows.Add()
                            AsignarDatosFilaTabla(row, dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1))
                            dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(cCantidad.Name).Style.BackColor = Color.FromArgb(252, 250, 148)
                            dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(cCantidad.Name).Value = 0
                            dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(cCantidad.Name).ToolTipText = Observaciones
                            ' Purchase cost replaces the sales price copied from the line,
                            ' formatted with the purchase decimals.
                            dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(cPrecio.Name).Value = Format(Articulo.PrecioCoste, Aplicacion.Decimales.DecimCompra)
                            dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(cProveedor.Name).Value = Articulo.NProveedorUltimo
                            ' Setting the supplier cell above comes before this call, because the
                            ' default order is looked up by that supplier.
                            AsignarPedidoDefecto(dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1))
                        ElseIf DispArticuloAlbaran.CantidadPendienteServir <= DispArticuloAlbaran.CantidadDisponiblePotencialTotal Then
                            ' Pending can only be covered by total potential availability, which
                            ' goes beyond the delivery date, so the suggested quantity is still 0.
                            Me.dgConceptos.Rows.Add()
                            AsignarDatosFilaTabla(row, dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1))
                            dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(cCantidad.Name).Style.BackColor = Color.FromArgb(255, 190, 60)
                            dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(cCantidad.Name).Value = 0
                            dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(cCantidad.Name).ToolTipText = Observaciones
                            dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(cPrecio.Name).Value = Format(Articulo.PrecioCoste, Aplicacion.Decimales.DecimCompra)
                            dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(cProveedor.Name).Value = Articulo.NProveedorUltimo
                            AsignarPedidoDefecto(dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1))
                        Else
                            ' Not even total potential availability covers the pending quantity,
                            ' so a positive quantity is proposed.
                            Me.dgConceptos.Rows.Add()
                            AsignarDatosFilaTabla(row, dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1))
                            dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(cCantidad.Name).Style.BackColor = Color.LightCoral
                            ' The suggested quantity is the shortfall at the delivery date in line
                            ' units. For example, 30 pending and 18 available at delivery with a
                            ' measure of 6 gives 30/6 − 18/6 = 2.
                            dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(cCantidad.Name).Value = ((DispArticuloAlbaran.CantidadPendienteServir / row.CantidadMedida) - (DispArticuloAlbaran.CantidadDisponiblePotencialEntrega / row.CantidadMedida))
                            dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(cCantidad.Name).ToolTipText = Observaciones
                            dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(cPrecio.Name).Value = Format(Articulo.PrecioCoste, Aplicacion.Decimales.DecimCompra)
                            dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1).Cells(cProveedor.Name).Value = Articulo.NProveedorUltimo
                            AsignarPedidoDefecto(dgConceptos.Rows(Me.dgConceptos.Rows.Count - 1))
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the row's target order to the number of a pending, not archived inbound order of the
    ''' row's supplier, taking the first row returned. If there is none, it writes the marker "N.
    ''' PEDIDO", which btnGuardar reads as "create a new order".
    ''' </summary>
    Private Sub AsignarPedidoDefecto(ByVal fila As DataGridViewRow)
        Dim Ds As New DataSet
        ' Appending an empty string turns a Nothing supplier into "", so the query simply finds no
        ' orders for rows without a supplier.
        ConsultaSQL("Select NPedido from PedidosEntrada where nProveedor='" & Replace(fila.Cells(Me.cProveedor.Name).Value & "", "'", "''") & "'and Estado='PENDIENTE' and archivado=0", Ds)
        If Ds.Tables(0).Rows.Count > 0 Then
            fila.Cells(Me.cNuevoPedido.Name).Value = Ds.Tables(0).Rows(0).Item("NPedido")

        Else
            ' The exact text "N. PEDIDO" is compared in btnGuardar, so the two must stay
            ' identical.
            fila.Cells(Me.cNuevoPedido.Name).Value = "N. PEDIDO"
        End If
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles clicks on the two action columns. Header clicks (index −1) are ignored.
    ''' </summary>
    Private Sub dgConceptos_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellContentClick
        If e.ColumnIndex >= 0 And e.RowIndex >= 0 Then
            Select Case dgConceptos.Columns(e.ColumnIndex).Name
                Case Me.cVerCantidadesPedidos.Name
                    ' The grid row is converted back to a detail row to get the article number
                    ' from the Tag, along with size and colour.
                    Dim Fila As dsAplicacion.DetallePedidoSalidaRow = AsignarDatosTablaFila(dgConceptos.Rows(e.RowIndex))


                    If Fila.NArticulo > 0 Then
                        Dim FrmVerCantidadesAlbaranes As New dlgCantidadArticuloPedidos()
                        FrmVerCantidadesAlbaranes.Owner = Me

                        FrmVerCantidadesAlbaranes.NArticulo = CStr(Fila.NArticulo)
                        FrmVerCantidadesAlbaranes.Talla = Fila.Talla
                        FrmVerCantidadesAlbaranes.Color = Fila.Color

                        FrmVerCantidadesAlbaranes.ShowDialog()
                    Else
                        MsgBox("Esta línea no contiene un artículo.", MsgBoxStyle.Information)
                    End If
                Case Me.cNuevoPedido.Name
                    ' Choosing an existing order needs a supplier, since the selection dialog
                    ' lists orders for that supplier only.
                    If Not IsNothing(dgConceptos.Rows(e.RowIndex).Cells(Me.cProveedor.Index).Value) Then
                        Dim FrmSeleccionPedido As New dlgSeleccionarPedidosProveedor()
                        FrmSeleccionPedido.Owner = Me

                        FrmSeleccionPedido.NProveedor = CStr(dgConceptos.Rows(e.RowIndex).Cells(Me.cProveedor.Index).Value)

                        If FrmSeleccionPedido.ShowDialog() = Windows.Forms.DialogResult.OK Then

                            ' The chosen number replaces the default, so on save this row goes
                            ' into that existing order instead of the one found automatically.
                            dgConceptos.Rows(e.RowIndex).Cells(Me.cNuevoPedido.Index).Value = FrmSeleccionPedido.NPedido
                        End If

                    End If
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Hides the measure column in the autonomous version, and the size and colour columns when the
    ''' size and colour module is off. Hidden columns are still read and written by the row mapping
    ''' methods.
    ''' </summary>
    Private Sub ConfiguracionVersionModulos()

        If VersionAutonomos Then
            Me.CMedida.Visible = False
        End If

        If moduloSinTallaColor Then
            Me.cTalla.Visible = False
            Me.cColor.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Any change to a row's supplier, whether by hand, from the stock check or from Button1,
    ''' resets its target order to that supplier's default.
    ''' </summary>
    Private Sub dgConceptos_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellValueChanged
        If e.ColumnIndex = Me.cProveedor.Index And e.RowIndex >= 0 Then
            Me.AsignarPedidoDefecto(dgConceptos.Rows(e.RowIndex))
        End If
    End Sub

    ''' <summary>
    ''' Cancels the grid's own error handling for values a cell cannot show, such as a supplier
    ''' number missing from the combo list, so no default error dialog appears.
    ''' </summary>
    Private Sub dgConceptos_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgConceptos.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Saves one inbound order per run of rows that share a supplier and target order, skipping
    ''' rows whose quantity is not above 0. The first failed save stops the process; orders saved
    ''' before it stay saved and the dialog stays open. On success, the numbers of all saved orders
    ''' are passed to the inbound orders list.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim dsFila As New DataSet
        Dim RowProveedorAnt, PedidoAnt As String
        Dim PedidoActual As clsPedidoEntrada
        Dim Row As DataGridViewRow
        Dim DtPedidoGenerados As New dsAplicacion.PedidosDataTable

        ' Commits the cell being edited so that its value takes part in the checks and the
        ' grouping.
        dgConceptos.EndEdit()


        ' Nothing is saved if any row with a positive quantity lacks a supplier.
        For Each Row In dgConceptos.Rows
            If IsNothing(Row.Cells(Me.cProveedor.Name).Value) AndAlso Not IsDBNull(Row.Cells(Me.cCantidad.Name).Value) AndAlso Row.Cells(Me.cCantidad.Name).Value > 0 Then
                MsgBox("Alguna fila no tiene proveedor asignado", MsgBoxStyle.Information)
                Exit Sub
            End If
        Next

        ' Sorting by supplier puts each supplier's rows next to each other, which the change
        ' detection below relies on.
        dgConceptos.Sort(cProveedor, System.ComponentModel.ListSortDirection.Ascending)

        ' PedidoActual collects rows until the supplier or target order changes. It is then saved,
        ' and a new order is started or an existing one is loaded. For example, sorted rows P1/"N.
        ' PEDIDO", P1/"N. PEDIDO", P2/123 give one new order for P1, saved when P2 is reached, and
        ' then the rows added to order 123, saved after the loop.
        For Each Row In dgConceptos.Rows
            If Not IsDBNull(Row.Cells(cCantidad.Name).Value) AndAlso Row.Cells(cCantidad.Name).Value > 0 Then
                ' A change of supplier always closes the current group, even if the target order
                ' number is the same.
                If RowProveedorAnt <> Row.Cells(Me.cProveedor.Name).Value Then
                    RowProveedorAnt = Row.Cells(Me.cProveedor.Name).Value
                    PedidoAnt = Row.Cells(Me.cNuevoPedido.Name).Value

                    ' The previous group is saved before the new one starts, and its number is
                    ' recorded for the orders list.
                    If Not IsNothing(PedidoActual) Then
                        Dim MsgGuardar As String = ""
                        If Not PedidoActual.Guardar(MsgGuardar) Then
                            MsgBox(MsgGuardar, MsgBoxStyle.Information)
                            Exit Sub
                        Else
                            DtPedidoGenerados.AddPedidosRow(PedidoActual.NPedido)
                            PedidoActual = Nothing
                        End If
                    End If

                    ' The marker means a new order with the supplier's default payment terms and
                    ' VAT. Any other value is treated as the number of an existing order to load.
                    If Row.Cells(Me.cNuevoPedido.Index).Value = "N. PEDIDO" Then

                        PedidoActual = New clsPedidoEntrada
                        PedidoActual.NProveedor = Row.Cells(Me.cProveedor.Name).Value
                        PedidoActual.AsignarFormasDePagoYIVADefecto()
                    Else
                        If IsNothing(PedidoActual) Then
                            ' PedidoActual is always Nothing here after a save, so the existing
                            ' order is loaded fresh for the new group.
                            PedidoActual = New clsPedidoEntrada(Row.Cells(Me.cNuevoPedido.Name).Value)
                        End If
                    End If
                Else

                    ' Within one supplier, a different target order closes the group in the same
                    ' way.
                    If PedidoAnt <> Row.Cells(Me.cNuevoPedido.Name).Value Then
                        PedidoAnt = Row.Cells(Me.cNuevoPedido.Name).Value


                        If Not IsNothing(PedidoActual) Then
                            Dim MsgGuardar As String = ""
                            If Not PedidoActual.Guardar(MsgGuardar) Then
                                MsgBox(MsgGuardar, MsgBoxStyle.Information)
                                Exit Sub
                            Else
                                DtPedidoGenerados.AddPedidosRow(PedidoActual.NPedido)
                                PedidoActual = Nothing

                            End If
                        End If

                        If Row.Cells(Me.cNuevoPedido.Index).Value = "N. PEDIDO" Then

                            PedidoActual = New clsPedidoEntrada
                            PedidoActual.NProveedor = Row.Cells(Me.cProveedor.Name).Value
                            PedidoActual.AsignarFormasDePagoYIVADefecto()
                        Else
                            If IsNothing(PedidoActual) Then
                                PedidoActual = New clsPedidoEntrada(Row.Cells(Me.cNuevoPedido.Name).Value)
                            End If
                        End If
                    End If


                End If


                ' The row is read from the grid and written back, so the grid shows the values in
                ' the form they were added to the order, with blanks for zeros.
                Dim FilaDetalle As dsAplicacion.DetallePedidoSalidaRow = AsignarDatosTablaFila(CType(Row, DataGridViewRow))
                AsignarDatosFilaTabla(FilaDetalle, CType(Row, DataGridViewRow))
                ' Rows with a positive quantity reach this point only after a group has been
                ' opened, so PedidoActual is set.
                PedidoActual.AgregarFilaDeseSalida(FilaDetalle)


            End If
        Next

        ' The last group is never followed by a change, so it is saved here.
        If Not IsNothing(PedidoActual) Then
            Dim MsgGuardar As String = ""
            If Not PedidoActual.Guardar(MsgGuardar) Then
                MsgBox(MsgGuardar, MsgBoxStyle.Information)
                Exit Sub
            Else
                DtPedidoGenerados.AddPedidosRow(PedidoActual.NPedido)
            End If
        End If

        ' Reached only when every group saved.
        MsgBox("Generacion correcta. Revise los pedidos generados.", MsgBoxStyle.OkOnly)

        ' GetAvailableName returning False is taken to mean the orders list is already open. That
        ' window then gets the generated orders and is brought up instead of a second one being
        ' opened.
        If Principal.GetAvailableName("Pedidos Entrada") = False Then
            Dim i As Integer
            For i = 0 To Principal.MdiChildren.GetLength(0) - 1
                If Principal.MdiChildren(i).Name = frmPedidosEntrada.Name Then

                    ' The list is given the table of generated order numbers.
                    CType(Principal.MdiChildren(i), frmPedidosEntrada).dtPedidos = DtPedidoGenerados
                    Principal.AbrirFormAbierto("Pedidos Entrada")
                    Exit For
                End If
            Next
        Else
            ' Otherwise a new orders list is opened with the generated orders.
            Dim FrmGestorPedidos As New frmPedidosEntrada
            FrmGestorPedidos.dtPedidos = DtPedidoGenerados
            Principal.AbrirForm(FrmGestorPedidos, "Pedidos Entrada")
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Attached to numeric cells; applies FormatoTextBox with 6 to the text being typed.
    ''' </summary>
    Public Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 6)
    End Sub

    ''' <summary>
    ''' Attached to text cells; applies FormatoTextBox with 55 to the text being typed.
    ''' </summary>
    Public Sub editingControlCar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Attaches a text formatting handler each time the grid shows an editor. Text columns get the
    ''' character handler, every column not listed gets the numeric handler, and the combo and order
    ''' columns get none.
    ''' </summary>
    Private Sub dgConceptos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgConceptos.EditingControlShowing
        Dim columna As String
        ' The grid reuses its editing control, so the handlers from the previous cell are removed
        ' first. Without this, they would pile up and run several times on every keystroke.
        If Me.EditingControlTexto IsNot Nothing Then
            RemoveHandler Me.EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            RemoveHandler Me.EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
        End If
        If dgConceptos.SelectedCells.Count > 0 Then
            columna = Me.dgConceptos.Columns(Me.dgConceptos.CurrentCell.ColumnIndex).Name
            If columna = Me.cReferencia.Name Then
                Me.EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                AddHandler Me.EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf columna = Me.cCodBarras.Name Then
                Me.EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                AddHandler Me.EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf columna = Me.cCodBarras2.Name Then
                Me.EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                AddHandler Me.EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf columna = Me.cReferenciaProveedor.Name Then
                Me.EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                AddHandler Me.EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf columna = Me.cCodBarrasProveedor.Name Then
                Me.EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                AddHandler Me.EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf columna = Me.cArticulo.Name Then
                Me.EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                AddHandler Me.EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf columna = Me.cTalla.Name Then
                Me.EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                AddHandler Me.EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf columna = Me.cColor.Name Then
                Me.EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                AddHandler Me.EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf columna = Me.CMedida.Name Then
                Me.EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                AddHandler Me.EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged

            ElseIf columna = Me.cTipoIva.Name OrElse columna = Me.cMotivoDevolucion.Name OrElse columna = Me.cProveedor.Name OrElse columna = Me.cNuevoPedido.Name Then
            Else
                ' All remaining columns, such as quantities, prices and discounts, are edited as
                ' numbers with autocomplete off.
                Me.EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                Me.EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                AddHandler Me.EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the supplier chosen in the bulk combo to every selected row except the new-row
    ''' placeholder. Each change fires CellValueChanged, which resets that row's target order.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim row As DataGridViewRow
        For Each row In dgConceptos.Rows
            ' Only whole selected rows count; selecting single cells does not change a row.
            If Not row.IsNewRow And row.Selected Then
                row.Cells(Me.cProveedor.Name).Value = Me.cbProveedores.SelectedValue
            End If

        Next

    End Sub

End Class
