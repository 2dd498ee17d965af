' Moves one order-preparation line between a typed dataset row and a DataGridView row, in both
' directions, and does the same for the storage locations tied to each line. Locations live in the
' PreparacionPedidos tables as rows keyed by NConcepto. On the grid they are kept as
' strUbicacionStock arrays in the Tag of two cells, one for locations to pick from and one for
' locations already picked. The grid row index is used as NConcepto when writing back. That lets
' detail rows and their location rows be matched again by the same number when they are reloaded
' and filtered.
Imports GestionComercial.clsAlbaranSalida
Partial Public Class frmDetallePreparacionPedidos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the grid row from a detail row. The article number goes into the row Tag as a string
    ''' rather than a cell, and AsignarDatosTablaFila reads it back from that Tag.
    ''' </summary>
    Private Sub AsignarDatosFilaTabla(ByRef Row As dsAplicacion.DetallePreparacionPedidosRow, ByRef FilaGrid As DataGridViewRow)
        'Asignar los datos repetidos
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
        ' A quantity of zero is shown as an empty cell. AsignarDatosTablaFila reads these cells
        ' through TextoNumerico with "0" as its second argument.
        FilaGrid.Cells(cCantidadPreparar.Name).Value = IIf(Row.CantidadPreparar <> 0, CStr(Row.CantidadPreparar), "")
        FilaGrid.Cells(cCantidadPreparada.Name).Value = IIf(Row.CantidadPreparada <> 0, CStr(Row.CantidadPreparada), "")
        FilaGrid.Cells(cMedida.Name).Value = Row.NMedida
        FilaGrid.Cells(cCantidadMedida.Name).Value = CStr(Row.CantidadMedida)
        ' Money values use the sales decimal format from Aplicacion.Decimales.DecimVenta, while
        ' Dto and Dto2 are written with plain ToString.
        FilaGrid.Cells(cPrecio.Name).Value = Row.Precio.ToString(Aplicacion.Decimales.DecimVenta)
        FilaGrid.Cells(cDto.Name).Value = Row.Dto.ToString
        FilaGrid.Cells(cImporteConDto1.Name).Value = Row.ImporteConDto1.ToString(Aplicacion.Decimales.DecimVenta)
        FilaGrid.Cells(cDto2.Name).Value = Row.Dto2.ToString
        FilaGrid.Cells(cImporte.Name).Value = Row.Importe.ToString(Aplicacion.Decimales.DecimVenta)
        FilaGrid.Cells(cTipoIva.Name).Value = Row.NTipoIva
        FilaGrid.Cells(cPorcCom.Name).Value = Row.PorcentajeComision.ToString(Aplicacion.Decimales.DecimVenta)
        FilaGrid.Cells(cValCom.Name).Value = Row.ValorComision.ToString(Aplicacion.Decimales.DecimVenta)
        FilaGrid.Cells(cNPedido.Name).Value = Row.NPedido
        FilaGrid.Cells(cNCliente.Name).Value = Row.NCliente
        FilaGrid.Cells(cNMotivoDevolucion.Name).Value = Row.NMotivoDevolucion
        FilaGrid.Cells(cMotivoDevolucion.Name).Value = Row.NombreMotivoDevolucion
        ' Coste is stored unformatted, and AsignarDatosTablaFila assigns it back directly without
        ' any conversion.
        FilaGrid.Cells(cCoste.Name).Value = Row.Coste
        FilaGrid.Cells(cPrecioTarifa.Name).Value = Row.PrecioTarifa.ToString(Aplicacion.Decimales.DecimVenta)
        FilaGrid.Cells(cPrecioOfertaTarifa.Name).Value = Row.PrecioOfertaTarifa.ToString(Aplicacion.Decimales.DecimVenta)
        FilaGrid.Cells(cOfertaActivaTarifa.Name).Value = Row.OfertaActivaTarifa
        ' The price is highlighted only when it equals the tariff offer price and the offer is
        ' active. For example, Precio 9.50 with PrecioOfertaTarifa 9.50 and OfertaActivaTarifa
        ' True turns coral; Precio 10.00 does not. The Else branch clears both style and tooltip,
        ' so a row refilled with non-offer data loses an earlier highlight.
        If Row.Precio = Row.PrecioOfertaTarifa And Row.OfertaActivaTarifa = True Then
            FilaGrid.Cells(cPrecio.Name).Style.BackColor = Color.Coral
            FilaGrid.Cells(cPrecio.Name).ToolTipText = "Oferta Activa"
        Else
            FilaGrid.Cells(cPrecio.Name).Style.BackColor = Nothing
            FilaGrid.Cells(cPrecio.Name).ToolTipText = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Builds one array per location table from the rows whose NConcepto matches this detail row,
    ''' ordered by Indice, and stores it in the matching cell Tag. Nothing is stored when the table
    ''' is empty or has no match, and this row's location quantities are validated at the end.
    ''' </summary>
    Private Sub AsignarDatosUbicacionesFilaTabla(ByRef Row As dsAplicacion.DetallePreparacionPedidosRow, ByRef FilaGrid As DataGridViewRow)
        Dim UbicacionesStor() As clsAlbaranSalida.strUbicacionStock

        'Asignar las ubicaciones
        'ubicaciones a preparar
        If PreparacionPedidos.dtDetalleUbicacionesPreparar.Rows.Count > 0 Then
            ' Only current rows are taken, so deleted location rows are left out, and sorting by
            ' Indice keeps the order in which locations were saved.
            Dim vVistaDetalleUbicacionesAPreparar As New DataView(PreparacionPedidos.dtDetalleUbicacionesPreparar, "NConcepto='" & Row.NConcepto & "'", "Indice", DataViewRowState.CurrentRows)
            If vVistaDetalleUbicacionesAPreparar.Count > 0 Then
                Dim vDTUbicacionesAPreparar As DataTable = vVistaDetalleUbicacionesAPreparar.ToTable
                ' The array is sized to exactly one element per matching row; three matches give
                ' indices 0 to 2.
                ReDim UbicacionesStor(vDTUbicacionesAPreparar.Rows.Count - 1)
                Dim lIndice As Integer = 0

                For Each vRow As DataRow In vDTUbicacionesAPreparar.Rows
                    ' Article, size, colour and measure are copied from the detail row into every
                    ' element, so all locations of a line share them; only warehouse, position,
                    ' quantity and block status come from the location row.
                    UbicacionesStor(lIndice).NArticulo = CStr(Row.NArticulo)
                    UbicacionesStor(lIndice).Talla = Row.Talla
                    UbicacionesStor(lIndice).Color = Row.Color
                    UbicacionesStor(lIndice).NMedida = Row.NMedida
                    UbicacionesStor(lIndice).CantidadMedida = Row.CantidadMedida
                    ' Each location column goes through ModuloComun.ExtraeCampo with a second
                    ' argument that matches the field: "" for warehouse and quantity, 0 for aisle,
                    ' row and height, False for Bloqueo.
                    UbicacionesStor(lIndice).NAlmacen = ModuloComun.ExtraeCampo(vRow("NAlmacen"), "", "dd/MM/yy")
                    UbicacionesStor(lIndice).NomAlmacen = ModuloComun.ExtraeCampo(vRow("NombreAlmacen"), "", "dd/MM/yy")
                    UbicacionesStor(lIndice).Pasillo = ModuloComun.ExtraeCampo(vRow("NPasillo"), 0, "dd/MM/yy")
                    UbicacionesStor(lIndice).Hilera = ModuloComun.ExtraeCampo(vRow("Hilera"), 0, "dd/MM/yy")
                    UbicacionesStor(lIndice).Altura = ModuloComun.ExtraeCampo(vRow("Altura"), 0, "dd/MM/yy")
                    UbicacionesStor(lIndice).Cantidad = ModuloComun.ExtraeCampo(vRow("Cantidad"), "", "dd/MM/yy")
                    UbicacionesStor(lIndice).Bloqueo = ModuloComun.ExtraeCampo(vRow("Bloqueo"), False, "dd/MM/yy")
                    lIndice += 1
                Next
                ' The array is kept in the Tag, not the cell value, and
                ' AsignarDatosUbicacionesTablaClase reads it from the same Tag.
                FilaGrid.Cells(cUbicacionesStockPreparar.Name).Tag = UbicacionesStor
            Else
                FilaGrid.Cells(cUbicacionesStockPreparar.Name).Tag = Nothing
            End If
        Else
            ' Nothing marks a line with no locations, and AsignarDatosUbicacionesTablaClase checks
            ' for it before reading.
            FilaGrid.Cells(cUbicacionesStockPreparar.Name).Tag = Nothing
        End If
        'ubicaciones preparadas
        If PreparacionPedidos.dtDetalleUbicacionesPreparado.Rows.Count > 0 Then
            Dim vVistaDetalleUbicacionesAPreparado As New DataView(PreparacionPedidos.dtDetalleUbicacionesPreparado, "NConcepto='" & Row.NConcepto & "'", "Indice", DataViewRowState.CurrentRows)
            If vVistaDetalleUbicacionesAPreparado.Count > 0 Then
                Dim vDTUbicacionesPreparadas As DataTable = vVistaDetalleUbicacionesAPreparado.ToTable
                ' ReDim allocates a new array here, so the array already stored in the to-pick
                ' cell Tag is not changed by the loop below.
                ReDim UbicacionesStor(vDTUbicacionesPreparadas.Rows.Count - 1)
                Dim lIndice As Integer = 0

                For Each vRow As DataRow In vDTUbicacionesPreparadas.Rows
                    UbicacionesStor(lIndice).NArticulo = CStr(Row.NArticulo)
                    UbicacionesStor(lIndice).Talla = Row.Talla
                    UbicacionesStor(lIndice).Color = Row.Color
                    UbicacionesStor(lIndice).NMedida = Row.NMedida
                    UbicacionesStor(lIndice).CantidadMedida = Row.CantidadMedida
                    UbicacionesStor(lIndice).NAlmacen = ModuloComun.ExtraeCampo(vRow("NAlmacen"), "", "dd/MM/yy")
                    UbicacionesStor(lIndice).NomAlmacen = ModuloComun.ExtraeCampo(vRow("NombreAlmacen"), "", "dd/MM/yy")
                    UbicacionesStor(lIndice).Pasillo = ModuloComun.ExtraeCampo(vRow("NPasillo"), 0, "dd/MM/yy")
                    UbicacionesStor(lIndice).Hilera = ModuloComun.ExtraeCampo(vRow("Hilera"), 0, "dd/MM/yy")
                    UbicacionesStor(lIndice).Altura = ModuloComun.ExtraeCampo(vRow("Altura"), 0, "dd/MM/yy")
                    UbicacionesStor(lIndice).Cantidad = ModuloComun.ExtraeCampo(vRow("Cantidad"), "", "dd/MM/yy")
                    UbicacionesStor(lIndice).Bloqueo = ModuloComun.ExtraeCampo(vRow("Bloqueo"), False, "dd/MM/yy")
                    ' Only picked locations carry a lot number; the to-pick array leaves NLote
                    ' unset.
                    UbicacionesStor(lIndice).NLote = ModuloComun.ExtraeCampo(vRow("NLote"), "", "dd/MM/yy")
                    lIndice += 1
                Next
                FilaGrid.Cells(cUbicacionesStockPreparado.Name).Tag = UbicacionesStor
            Else
                FilaGrid.Cells(cUbicacionesStockPreparado.Name).Tag = Nothing
            End If
        Else
            FilaGrid.Cells(cUbicacionesStockPreparado.Name).Tag = Nothing
        End If

        ' Runs after both Tags are assigned, so the check sees this row's current to-pick and
        ' picked arrays.
        ValidarCantidadUbicacionesFila(FilaGrid.Index)

    End Sub

    ''' <summary>
    ''' Copies a packages row into the package columns of a grid row. Article number, quantity and
    ''' measure quantity are written as strings.
    ''' </summary>
    Private Function AsignarDatosBultosFilaTabla(ByRef Row As dsAplicacion.DetalleBultosPreparacionRow, ByRef FilaGrid As DataGridViewRow)
        FilaGrid.Cells(cNArticuloBultos.Name).Value = CStr(Row.NArticulo)
        FilaGrid.Cells(cCantidadBultos.Name).Value = CStr(Row.Cantidad)
        FilaGrid.Cells(cReferenciaBultos.Name).Value = Row.Referencia
        FilaGrid.Cells(cArticuloBultos.Name).Value = Row.NombreArticulo
        FilaGrid.Cells(cColorBultos.Name).Value = Row.Color
        FilaGrid.Cells(cTallaBultos.Name).Value = Row.Talla
        FilaGrid.Cells(cNMedidaBultos.Name).Value = Row.NMedida
        FilaGrid.Cells(cCantidadMedidaBultos.Name).Value = CStr(Row.CantidadMedida)
        FilaGrid.Cells(cNPedidoBultos.Name).Value = Row.NPedido
        FilaGrid.Cells(cNClienteBultos.Name).Value = Row.NCliente
    End Function

    ''' <summary>
    ''' Rebuilds a detail row from a grid row. The row is created from a new, empty table and
    ''' returned detached, so it belongs to no table until someone adds it.
    ''' </summary>
    Private Function AsignarDatosTablaFila(ByRef FilaGrid As DataGridViewRow) As dsAplicacion.DetallePreparacionPedidosRow

        Dim vTabla As New dsAplicacion.DetallePreparacionPedidosDataTable
        Dim vRow As dsAplicacion.DetallePreparacionPedidosRow = vTabla.NewDetallePreparacionPedidosRow

        ' The grid index becomes NConcepto, the same value AsignarDatosUbicacionesTablaClase
        ' writes for this row's locations, so the line and its locations stay linked by position.
        vRow.NConcepto = FilaGrid.Index
        ' Reads the article number back from the row Tag set by AsignarDatosFilaTabla.
        vRow.NArticulo = ModuloComun.TextoNumerico(FilaGrid.Tag, Nothing, -1, False)
        vRow.Referencia = FilaGrid.Cells(cReferencia.Name).Value
        vRow.CodBarras = FilaGrid.Cells(cCodBarras.Name).Value
        vRow.CodBarras2 = FilaGrid.Cells(cCodBarras2.Name).Value
        vRow.ReferenciaCliente = FilaGrid.Cells(cReferenciaCliente.Name).Value
        vRow.CodBarrasCliente = FilaGrid.Cells(cCodBarrasCliente.Name).Value
        vRow.ReferenciaProveedor = FilaGrid.Cells(cReferenciaProveedor.Name).Value
        vRow.CodBarrasProveedor = FilaGrid.Cells(cCodBarrasProveedor.Name).Value
        vRow.Concepto = FilaGrid.Cells(cArticulo.Name).Value
        vRow.Color = FilaGrid.Cells(cColor.Name).Value
        vRow.Talla = FilaGrid.Cells(cTalla.Name).Value
        ' Numeric cells, including the blank quantities written for zero, are converted with
        ' TextoNumerico using "0" as the second argument.
        vRow.CantidadPreparar = ModuloComun.TextoNumerico(FilaGrid.Cells(cCantidadPreparar.Name).Value, "0", -1, False)
        vRow.CantidadPreparada = ModuloComun.TextoNumerico(FilaGrid.Cells(cCantidadPreparada.Name).Value, "0", -1, False)
        vRow.NMedida = FilaGrid.Cells(cMedida.Name).Value
        vRow.CantidadMedida = ModuloComun.TextoNumerico(FilaGrid.Cells(cCantidadMedida.Name).Value, "0", -1, False)
        vRow.Precio = ModuloComun.TextoNumerico(FilaGrid.Cells(cPrecio.Name).Value, "0", -1, False)
        vRow.Dto = ModuloComun.TextoNumerico(FilaGrid.Cells(cDto.Name).Value, "0", -1, False)
        vRow.ImporteConDto1 = ModuloComun.TextoNumerico(FilaGrid.Cells(cImporteConDto1.Name).Value, "0", -1, False)
        vRow.Dto2 = ModuloComun.TextoNumerico(FilaGrid.Cells(cDto2.Name).Value, "0", -1, False)
        vRow.Importe = ModuloComun.TextoNumerico(FilaGrid.Cells(cImporte.Name).Value, "0", -1, False)
        vRow.NTipoIva = FilaGrid.Cells(cTipoIva.Name).Value
        vRow.PorcentajeComision = ModuloComun.TextoNumerico(FilaGrid.Cells(cPorcCom.Name).Value, "0", -1, False)
        vRow.ValorComision = ModuloComun.TextoNumerico(FilaGrid.Cells(cValCom.Name).Value, "0", -1, False)
        vRow.NPedido = FilaGrid.Cells(cNPedido.Name).Value
        vRow.NCliente = FilaGrid.Cells(cNCliente.Name).Value
        vRow.NMotivoDevolucion = FilaGrid.Cells(cNMotivoDevolucion.Name).Value
        ' The return reason name and offer flag may be empty cells, so they are read through
        ' ExtraeCampo with "" and False.
        vRow.NombreMotivoDevolucion = ModuloComun.ExtraeCampo(FilaGrid.Cells(cMotivoDevolucion.Name).Value, "", "dd/MM/yy")
        vRow.Coste = FilaGrid.Cells(cCoste.Name).Value
        vRow.PrecioTarifa = ModuloComun.TextoNumerico(FilaGrid.Cells(cPrecioTarifa.Name).Value, "0", -1, False)
        vRow.PrecioOfertaTarifa = ModuloComun.TextoNumerico(FilaGrid.Cells(cPrecioOfertaTarifa.Name).Value, "0", -1, False)
        vRow.OfertaActivaTarifa = ModuloComun.ExtraeCampo(FilaGrid.Cells(cOfertaActivaTarifa.Name).Value, False, "dd/MM/yy")

        Return vRow


    End Function

    ''' <summary>
    ''' Writes the two location arrays of a grid row into the PreparacionPedidos tables, with the
    ''' grid index as the line key and the array position L as Indice. Elements with Cantidad 0 are
    ''' skipped while L keeps counting. For example, with three locations whose middle quantity is
    ''' 0, rows are added with Indice 0 and 2, and reloading by Indice keeps that order.
    ''' </summary>
    Private Sub AsignarDatosUbicacionesTablaClase(ByVal Filagrid As DataGridViewRow)
        If Filagrid.Cells(cUbicacionesStockPreparar.Name).Tag IsNot Nothing Then
            Dim vUbicacionesARecoger() As clsAlbaranSalida.strUbicacionStock
            vUbicacionesARecoger = Filagrid.Cells(cUbicacionesStockPreparar.Name).Tag
            ' GetLength(0) is the element count, so the loop covers every stored location.
            For L As Integer = 0 To vUbicacionesARecoger.GetLength(0) - 1
                If vUbicacionesARecoger(L).Cantidad <> 0 Then PreparacionPedidos.dtDetalleUbicacionesPreparar.AddDetalleUbicacionesRow(Filagrid.Index, L, vUbicacionesARecoger(L).NAlmacen, vUbicacionesARecoger(L).NomAlmacen, vUbicacionesARecoger(L).Pasillo, vUbicacionesARecoger(L).Hilera, vUbicacionesARecoger(L).Altura, vUbicacionesARecoger(L).Cantidad, vUbicacionesARecoger(L).Bloqueo)
            Next
        End If
        ' Picked locations are written the same way, adding NLote as the last column.
        If Filagrid.Cells(cUbicacionesStockPreparado.Name).Tag IsNot Nothing Then
            Dim vUbicacionesDevueltas() As clsAlbaranSalida.strUbicacionStock
            vUbicacionesDevueltas = Filagrid.Cells(cUbicacionesStockPreparado.Name).Tag
            For L As Integer = 0 To vUbicacionesDevueltas.GetLength(0) - 1
                If vUbicacionesDevueltas(L).Cantidad <> 0 Then PreparacionPedidos.dtDetalleUbicacionesPreparado.AddDetalleUbicacionesPreparadoRow(Filagrid.Index, L, vUbicacionesDevueltas(L).NAlmacen, vUbicacionesDevueltas(L).NomAlmacen, vUbicacionesDevueltas(L).Pasillo, vUbicacionesDevueltas(L).Hilera, vUbicacionesDevueltas(L).Altura, vUbicacionesDevueltas(L).Cantidad, vUbicacionesDevueltas(L).Bloqueo, vUbicacionesDevueltas(L).NLote)
            Next
        End If
    End Sub

    Private Sub dgConceptos_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellContentClick

    End Sub

    ''' <summary>
    ''' Handling this event keeps the grid from raising its default error dialog, and Cancel stops
    ''' the operation that failed on the cell value.
    ''' </summary>
    Private Sub dgConceptos_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgConceptos.DataError
        e.Cancel = True
    End Sub
End Class
