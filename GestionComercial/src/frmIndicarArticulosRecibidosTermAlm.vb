''' <summary>
''' A receiving form for goods ordered from suppliers. The caller fills the public pending-order
''' table before the form loads, and the load step turns it into a grid. The grid shows a coloured
''' header row for each supplier, followed by that supplier's order lines. For each line the user
''' sets the received quantity and the stock locations in a dialog, or accepts every pending
''' quantity with one button. On continue, the rows are checked for missing locations. Then the grid
''' is walked top to bottom, and one goods-receipt note is built and saved for each consecutive run
''' of rows that share a supplier number.
''' </summary>
Public Class frmIndicarArticulosRecibidosTermAlm

    ''' <summary>
    ''' Pending order lines supplied by the caller before the form is shown; the load step reads it
    ''' once, and an empty table leaves the grid unfilled.
    ''' </summary>
    Public dtPedidos As New DataTable

#Region " Funciones Cerrar Formulario "

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Close()
    End Sub

#End Region

    ''' <summary>
    ''' Hides the origin column when production is off and the size/colour columns when that mode is
    ''' active, before filling the grid.
    ''' </summary>
    Private Sub frmIndicarArticulosRecibidosTermAlm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If moduloProduccion = False Then
            cOrigen.Visible = False
        End If

        If moduloSinTallaColor Then
            cTalla.Visible = False
            cColor.Visible = False
        End If

        GenerarTabla()

    End Sub

    ''' <summary>
    ''' Each detail row gets one grid row; the colour marks its role. A supplier change inserts a
    ''' LightSteelBlue header row whose article text is "PROVEEDOR: " plus the name. The first line
    ''' of each order is Gainsboro. Later lines with an article number above 0 are LightCoral until
    ''' a quantity is received; other later lines stay Gainsboro. The previous-supplier and
    ''' previous-order variables start unset, so the first row always gets a header and counts as an
    ''' order start.
    ''' </summary>
    Private Sub GenerarTabla()

        If dtPedidos.Rows.Count > 0 Then
            dgConceptos.Rows.Clear()

            Dim DatosAlbaran As clsAlbaranEntrada
            DatosAlbaran = New clsAlbaranEntrada(dtPedidos)

            Dim Row As DataGridViewRow
            Dim NPedidoAnterior As String
            Dim NProveedorAnterior As String
            Dim ConceptoFila As dsAplicacion.DetalleAlbaranEntradaRow

            For Each RowConcepto As dsAplicacion.DetalleAlbaranEntradaRow In DatosAlbaran.dtDetalleAlbaran

                If NProveedorAnterior <> RowConcepto.NProveedor Then
                    ' NewRow only creates a detached row, so the header line never enters the
                    ' detail table; it exists only in the grid.
                    ConceptoFila = DatosAlbaran.dtDetalleAlbaran.NewRow
                    ConceptoFila.Concepto = "PROVEEDOR: " & ExtraeCampo(RowConcepto.Item("NombreProveedor"), "", "dd/MM/yy")
                    Dim NuevaFila As Integer = dgConceptos.Rows.Add()
                    Row = dgConceptos.Rows(NuevaFila)
                    AsignarDatosFilaTabla(ConceptoFila, Row)
                    Row.DefaultCellStyle.BackColor = Color.LightSteelBlue
                    NProveedorAnterior = RowConcepto.NProveedor
                End If

                Dim NuevaFila2 As Integer = dgConceptos.Rows.Add()
                Row = dgConceptos.Rows(NuevaFila2)
                AsignarDatosFilaTabla(RowConcepto, Row)

                ' The order tracker is not reset when the supplier changes, so a new supplier's
                ' first line is marked as an order start only if its order number differs from the
                ' previous row's.
                If NPedidoAnterior <> RowConcepto.NPedido Then
                    Row.DefaultCellStyle.BackColor = Color.Gainsboro
                    NPedidoAnterior = RowConcepto.NPedido
                Else
                    If ExtraeCampo(RowConcepto.Item("NArticulo"), 0, "dd/MM/yy") > 0 Then
                        Row.DefaultCellStyle.BackColor = Color.LightCoral
                    Else
                        Row.DefaultCellStyle.BackColor = Color.Gainsboro
                    End If
                End If

            Next
        End If

    End Sub

    ''' <summary>
    ''' Copies one detail row into the grid cells by column name; AsignarDatosTablaFila performs the
    ''' reverse mapping, so a column added here must also be read back there.
    ''' </summary>
    Private Sub AsignarDatosFilaTabla(ByRef Row As dsAplicacion.DetalleAlbaranEntradaRow, ByRef FilaGrid As DataGridViewRow)

        FilaGrid.Cells(cOrigen.Name).Value = Row.NombreOrigen
        ' Origin code 2 shows the article number zero-padded to four digits, e.g. 7 becomes
        ' "0007"; the numeric parse on the way back turns it into 7 again.
        FilaGrid.Cells(cNArticulo.Name).Value = IIf(Row.Origen = 2, CType(Row.NArticulo, String).PadLeft(4, "0"c), CType(Row.NArticulo, String))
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
        ' A zero pending quantity is shown blank rather than as 0, which later makes "receive
        ' pending" copy an empty value and leave that row coral.
        FilaGrid.Cells(cCantidadPendiente.Name).Value = CStr(IIf(Row.Cantidad = CDec(0), "", Row.Cantidad))
        ' The received quantity always starts empty; the dialog or the receive-pending button
        ' fills it.
        FilaGrid.Cells(cCantidadRecibida.Name).Value = ""
        FilaGrid.Cells(CMedida.Name).Value = Row.NMedida
        FilaGrid.Cells(cCantidadMedida.Name).Value = CType(Row.CantidadMedida, String)
        ' Price and amount are formatted with the purchase-decimals format string held in
        ' application settings.
        FilaGrid.Cells(cPrecio.Name).Value = Row.Precio.ToString(Aplicacion.Decimales.DecimCompra)
        FilaGrid.Cells(cDto.Name).Value = Row.Dto.ToString()
        FilaGrid.Cells(cImporte.Name).Value = Row.Importe.ToString(Aplicacion.Decimales.DecimCompra)
        FilaGrid.Cells(cTipoIva.Name).Value = Row.NombreTipoIva
        FilaGrid.Cells(cNPedido.Name).Value = Row.NPedido
        FilaGrid.Cells(cNProveedor.Name).Value = Row.NProveedor
        FilaGrid.Cells(cNombreProveedor.Name).Value = Row.NombreProveedor

    End Sub

    ''' <summary>
    ''' Rebuilds a detail row from a grid row for saving or location checks. The row is created from
    ''' a throwaway table and never added to it, so callers copy its values elsewhere; btnContinuar
    ''' adds its ItemArray to the receipt table.
    ''' </summary>
    Private Function AsignarDatosTablaFila(ByRef FilaGrid As DataGridViewRow) As dsAplicacion.DetalleAlbaranEntradaRow

        Dim dt As New dsAplicacion.DetalleAlbaranEntradaDataTable
        Dim Row As dsAplicacion.DetalleAlbaranEntradaRow = dt.NewDetalleAlbaranEntradaRow()

        ' Origin and VAT type are stored in the grid only as display names, so their numeric codes
        ' are looked up again from those names.
        Row.NombreOrigen = FilaGrid.Cells(cOrigen.Name).Value
        Row.Origen = clsAlbaranEntrada.NumeroOrigenArticulo(FilaGrid.Cells(cOrigen.Name).Value)
        Row.NArticulo = CType(TextoNumerico(FilaGrid.Cells(cNArticulo.Name).Value, Nothing, -1, False), Integer)
        Row.Referencia = FilaGrid.Cells(cReferencia.Name).Value
        Row.CodBarras = FilaGrid.Cells(cCodBarras.Name).Value
        Row.CodBarras2 = FilaGrid.Cells(cCodBarras2.Name).Value
        Row.ReferenciaCliente = FilaGrid.Cells(cReferenciaCliente.Name).Value
        Row.CodBarrasCliente = FilaGrid.Cells(cCodBarrasCliente.Name).Value
        Row.ReferenciaProveedor = FilaGrid.Cells(cReferenciaProveedor.Name).Value
        Row.CodBarrasProveedor = FilaGrid.Cells(cCodBarrasProveedor.Name).Value
        Row.Concepto = FilaGrid.Cells(cArticulo.Name).Value
        Row.Color = FilaGrid.Cells(cColor.Name).Value
        Row.Talla = FilaGrid.Cells(cTalla.Name).Value
        ' Quantity comes from the received column, not the pending one; a blank cell parses with
        ' the "0" default and becomes 0.
        Row.Cantidad = TextoNumerico(FilaGrid.Cells(cCantidadRecibida.Name).Value, "0", -1, False)
        Row.NMedida = FilaGrid.Cells(CMedida.Name).Value
        Row.CantidadMedida = TextoNumerico(FilaGrid.Cells(cCantidadMedida.Name).Value, "0", -1, False)
        Row.Precio = TextoNumerico(FilaGrid.Cells(cPrecio.Name).Value, "0", -1, False)
        Row.Dto = TextoNumerico(FilaGrid.Cells(cDto.Name).Value, "0", -1, False)
        Row.Importe = TextoNumerico(FilaGrid.Cells(cImporte.Name).Value, "0", -1, False)
        Row.NombreTipoIva = FilaGrid.Cells(cTipoIva.Name).Value
        Row.NTipoIva = clsAlbaranEntrada.NumeroTipoIva(FilaGrid.Cells(cTipoIva.Name).Value)
        Row.NPedido = FilaGrid.Cells(cNPedido.Name).Value
        Row.NProveedor = FilaGrid.Cells(cNProveedor.Name).Value
        Row.NombreProveedor = FilaGrid.Cells(cNombreProveedor.Name).Value

        Return Row

    End Function

    ''' <summary>
    ''' Hides the title-bar buttons again on every resize, so the form is left through its own
    ''' buttons.
    ''' </summary>
    Private Sub frmIndicarArticulosRecibidosTermAlm_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ControlBox = False
    End Sub

    ''' <summary>
    ''' Clicking any cell of a data row opens the quantity and location dialog for that line;
    ''' column-header clicks have a row index of -1 and are ignored. Rows with no origin text fall
    ''' back to "Artículo" and take the article branch, which also covers the supplier header rows.
    ''' Those rows only open the dialog if the measure check passes for their blank values.
    ''' </summary>
    Private Sub dgConceptos_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellClick

        If e.RowIndex >= 0 Then
            Dim Origen As String = ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, "Artículo", "dd/MM/yy")
            Select Case Origen
                ' Raw materials have no size or measure, so the dialog is fed only the article and
                ' colour, with a unit measure quantity of 1.
                Case "Mat. Prima"
                    Dim NArticulo As String = dgConceptos.Rows(e.RowIndex).Cells(cNArticulo.Name).Value
                    Dim Color As String = dgConceptos.Rows(e.RowIndex).Cells(cColor.Name).Value

                    If clsMateriasPrimas.ExisteMateriaPrima(NArticulo) Then

                        Dim dlgArtAlm As New dlgAsignarCantidadesTerminalAlmacen

                        dlgArtAlm.Owner = Me
                        dlgArtAlm.TipoAlbaran = dlgAsignarCantidadesTerminalAlmacen.TipAlbaran.Compra
                        dlgArtAlm.Origen = dlgAsignarCantidadesTerminalAlmacen.TipOrigen.MateriaPrima

                        dlgArtAlm.lbArticulo.Text = dgConceptos.Rows(e.RowIndex).Cells(cReferencia.Name).Value & " - " & dgConceptos.Rows(e.RowIndex).Cells(cArticulo.Name).Value
                        dlgArtAlm.NArticulo = NArticulo
                        dlgArtAlm.Color = Color
                        dlgArtAlm.CantidadMedida = 1

                        ' A Tag on the locations cell means locations were chosen before. They are
                        ' reloaded into the dialog, each paired with the current stock found by
                        ' filtering available stock on warehouse, aisle, row and height; a
                        ' location with no stock match shows 0.
                        If dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag IsNot Nothing Then

                            Dim tblUbicacionesDisponiblesMat As DataTable = clsMateriasPrimas.CargarUbicacionesStockDisponible(NArticulo, "", Color, "", "", clsMateriasPrimas.TiposOrdenUbicaciones.ConfigEntradasAlmacen, True, Nothing, True)

                            Dim dvLineasAlbaranMat As New DataView(tblUbicacionesDisponiblesMat)
                            Dim StockUbicacionMat As Decimal

                            Dim UbicacionSeleccionadaMat() As clsAlbaranEntrada.strUbicacionStock = CType(dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag, clsAlbaranEntrada.strUbicacionStock())
                            Dim FilaIndexMat As Integer
                            For i As Integer = 0 To UbicacionSeleccionadaMat.GetLength(0) - 1
                                StockUbicacionMat = 0
                                dvLineasAlbaranMat.RowFilter = "NAlmacen='" & UbicacionSeleccionadaMat(i).NAlmacen & "' AND NPasillo='" & UbicacionSeleccionadaMat(i).Pasillo & "' AND Hilera='" & UbicacionSeleccionadaMat(i).Hilera & "' AND Altura='" & UbicacionSeleccionadaMat(i).Altura & "'"
                                FilaIndexMat = dlgArtAlm.dgUbicaciones.Rows.Add()
                                With dlgArtAlm.dgUbicaciones.Rows(FilaIndexMat)
                                    .Cells(dlgArtAlm.cNAlmacen.Index).Value = UbicacionSeleccionadaMat(i).NAlmacen
                                    .Cells(dlgArtAlm.cNomAlmacen.Index).Value = UbicacionSeleccionadaMat(i).NomAlmacen
                                    .Cells(dlgArtAlm.cPasillo.Index).Value = UbicacionSeleccionadaMat(i).Pasillo
                                    .Cells(dlgArtAlm.cHilera.Index).Value = UbicacionSeleccionadaMat(i).Hilera
                                    .Cells(dlgArtAlm.cAltura.Index).Value = UbicacionSeleccionadaMat(i).Altura
                                    If dvLineasAlbaranMat.Count > 0 Then StockUbicacionMat = ExtraeCampo(dvLineasAlbaranMat(0)("Cantidad"), 0, "dd/MM/yy")
                                    .Cells(dlgArtAlm.cStock.Index).Value = StockUbicacionMat
                                    .Cells(dlgArtAlm.cCantidad.Index).Value = UbicacionSeleccionadaMat(i).Cantidad
                                    .Cells(dlgArtAlm.cNMedida.Index).Value = dlgArtAlm.NMedida
                                    .Cells(dlgArtAlm.cBloqueo.Index).Value = UbicacionSeleccionadaMat(i).Bloqueo
                                End With
                            Next
                        End If

                        ' Cancelling the dialog leaves the row's quantity, locations and colour
                        ' untouched; only OK applies changes.
                        If dlgArtAlm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            If dlgArtAlm.dgUbicaciones.Rows.Count > 0 Then
                                Dim Cantidad As Integer = 0

                                Dim UbicacionOri() As clsAlbaranEntrada.strUbicacionStock

                                ' Only dialog rows with a nonzero quantity are kept. The array
                                ' grows by one slot per kept row, e.g. the first kept row makes
                                ' length 1 at index 0 and the second makes length 2 at index 1. If
                                ' none are kept, the array stays Nothing.
                                For Each FilaUbicacion As DataGridViewRow In dlgArtAlm.dgUbicaciones.Rows
                                    If CDec(TextoNumerico(FilaUbicacion.Cells(dlgArtAlm.cCantidad.Index).Value, "0", -1, False)) <> 0 Then
                                        If UbicacionOri Is Nothing Then
                                            ReDim UbicacionOri(0)
                                        Else
                                            ReDim Preserve UbicacionOri(UbicacionOri.GetLength(0))
                                        End If
                                        UbicacionOri(UbicacionOri.GetLength(0) - 1).NArticulo = NArticulo
                                        UbicacionOri(UbicacionOri.GetLength(0) - 1).Talla = ""
                                        UbicacionOri(UbicacionOri.GetLength(0) - 1).Color = Color
                                        UbicacionOri(UbicacionOri.GetLength(0) - 1).NMedida = ""
                                        UbicacionOri(UbicacionOri.GetLength(0) - 1).CantidadMedida = 1
                                        UbicacionOri(UbicacionOri.GetLength(0) - 1).NAlmacen = FilaUbicacion.Cells(dlgArtAlm.cNAlmacen.Index).Value
                                        UbicacionOri(UbicacionOri.GetLength(0) - 1).NomAlmacen = FilaUbicacion.Cells(dlgArtAlm.cNomAlmacen.Index).Value
                                        UbicacionOri(UbicacionOri.GetLength(0) - 1).Pasillo = FilaUbicacion.Cells(dlgArtAlm.cPasillo.Index).Value
                                        UbicacionOri(UbicacionOri.GetLength(0) - 1).Hilera = FilaUbicacion.Cells(dlgArtAlm.cHilera.Index).Value
                                        UbicacionOri(UbicacionOri.GetLength(0) - 1).Altura = FilaUbicacion.Cells(dlgArtAlm.cAltura.Index).Value
                                        UbicacionOri(UbicacionOri.GetLength(0) - 1).Cantidad = TextoNumerico(FilaUbicacion.Cells(dlgArtAlm.cCantidad.Index).Value, "0", -1, False)
                                        UbicacionOri(UbicacionOri.GetLength(0) - 1).Bloqueo = FilaUbicacion.Cells(dlgArtAlm.cBloqueo.Index).Value
                                    End If
                                Next

                                ' The new array replaces any previous selection in the Tag. The
                                ' received quantity comes from the dialog's assigned-total label,
                                ' and a blank label leaves the cell empty.
                                dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag = Nothing
                                dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag = UbicacionOri
                                dgConceptos.Rows(e.RowIndex).Cells(cCantidadRecibida.Name).Value = TextoNumerico(dlgArtAlm.lbCantidadAsignada.Text, "", -1, False)
                            Else
                                dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag = Nothing
                                dgConceptos.Rows(e.RowIndex).Cells(cCantidadRecibida.Name).Value = ""
                            End If

                            ' Green marks a line with something received and coral a line with
                            ' nothing. The validation then sets or clears the missing-locations
                            ' error for this row.
                            If CDec(TextoNumerico(dgConceptos.Rows(e.RowIndex).Cells(cCantidadRecibida.Name).Value, "0", -1, False)) <> 0 Then
                                dgConceptos.Rows(e.RowIndex).DefaultCellStyle.BackColor = System.Drawing.Color.LightGreen
                            Else
                                dgConceptos.Rows(e.RowIndex).DefaultCellStyle.BackColor = System.Drawing.Color.LightCoral
                            End If

                            ValidarCantidadUbicacionesFila(e.RowIndex)

                        End If
                        ' The dialog is disposed whether or not it was accepted, because it is
                        ' created anew on each click.
                        dlgArtAlm.Dispose()

                    End If

                Case Else
                    Dim NArticulo As String = dgConceptos.Rows(e.RowIndex).Cells(cNArticulo.Name).Value
                    Dim Talla As String = dgConceptos.Rows(e.RowIndex).Cells(cTalla.Name).Value
                    Dim Color As String = dgConceptos.Rows(e.RowIndex).Cells(cColor.Name).Value
                    Dim NMedida As String = dgConceptos.Rows(e.RowIndex).Cells(CMedida.Name).Value
                    ' A blank measure quantity is read as 1, so a line without a measure
                    ' multiplier is counted in single units.
                    Dim CantidadMedida As Decimal = TextoNumerico(dgConceptos.Rows(e.RowIndex).Cells(cCantidadMedida.Name).Value, "1", -1, False)

                    ' The dialog opens only when this article, size, colour and measure
                    ' combination exists; otherwise the click does nothing.
                    If clsDatosArticulo.ExisteMedida(NArticulo, Talla, Color, NMedida) Then

                        Dim dlgArtAlm As New dlgAsignarCantidadesTerminalAlmacen

                        dlgArtAlm.Owner = Me
                        dlgArtAlm.TipoAlbaran = dlgAsignarCantidadesTerminalAlmacen.TipAlbaran.Compra
                        dlgArtAlm.Origen = dlgAsignarCantidadesTerminalAlmacen.TipOrigen.Articulo

                        dlgArtAlm.lbArticulo.Text = dgConceptos.Rows(e.RowIndex).Cells(cReferencia.Name).Value & " - " & dgConceptos.Rows(e.RowIndex).Cells(cArticulo.Name).Value
                        dlgArtAlm.lbTalla.Text = Talla
                        dlgArtAlm.lbColor.Text = Color
                        dlgArtAlm.lbNMedida.Text = NMedida
                        dlgArtAlm.NArticulo = NArticulo
                        dlgArtAlm.Talla = Talla
                        dlgArtAlm.Color = Color
                        dlgArtAlm.NMedida = NMedida
                        dlgArtAlm.CantidadMedida = CantidadMedida

                        If dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag IsNot Nothing Then
                            Dim tblUbicacionesDisponibles As DataTable = clsDatosArticulo.CargarUbicacionesStockDisponible(NArticulo, Talla, Color, Nothing, "", clsDatosArticulo.TiposOrdenUbicaciones.ConfigEntradasAlmacen, True, Nothing, True)
                            Dim dvLineasAlbaran As New DataView(tblUbicacionesDisponibles)
                            Dim StockUbicacion As Decimal

                            Dim UbicacionSeleccionada() As clsAlbaranEntrada.strUbicacionStock = CType(dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag, clsAlbaranEntrada.strUbicacionStock())
                            Dim FilaIndex As Integer
                            For i As Integer = 0 To UbicacionSeleccionada.GetLength(0) - 1
                                StockUbicacion = 0
                                dvLineasAlbaran.RowFilter = "NAlmacen='" & UbicacionSeleccionada(i).NAlmacen & "' AND NPasillo='" & UbicacionSeleccionada(i).Pasillo & "' AND Hilera='" & UbicacionSeleccionada(i).Hilera & "' AND Altura='" & UbicacionSeleccionada(i).Altura & "'"
                                FilaIndex = dlgArtAlm.dgUbicaciones.Rows.Add()
                                With dlgArtAlm.dgUbicaciones.Rows(FilaIndex)
                                    .Cells(dlgArtAlm.cNAlmacen.Index).Value = UbicacionSeleccionada(i).NAlmacen
                                    .Cells(dlgArtAlm.cNomAlmacen.Index).Value = UbicacionSeleccionada(i).NomAlmacen
                                    .Cells(dlgArtAlm.cPasillo.Index).Value = UbicacionSeleccionada(i).Pasillo
                                    .Cells(dlgArtAlm.cHilera.Index).Value = UbicacionSeleccionada(i).Hilera
                                    .Cells(dlgArtAlm.cAltura.Index).Value = UbicacionSeleccionada(i).Altura
                                    ' Stock is held in base units and shown in measure units. For
                                    ' example, 24 in stock with a measure quantity of 6 displays
                                    ' 4. The zero check keeps the division from running when the
                                    ' measure quantity is 0, and a missing stock match also shows
                                    ' 0.
                                    If dvLineasAlbaran.Count > 0 And CantidadMedida <> 0 Then
                                        StockUbicacion = ExtraeCampo(dvLineasAlbaran(0)("Cantidad"), 0, "dd/MM/yy") / CantidadMedida
                                    End If
                                    .Cells(dlgArtAlm.cStock.Index).Value = StockUbicacion
                                    .Cells(dlgArtAlm.cCantidad.Index).Value = UbicacionSeleccionada(i).Cantidad
                                    .Cells(dlgArtAlm.cNMedida.Index).Value = dlgArtAlm.NMedida
                                    .Cells(dlgArtAlm.cBloqueo.Index).Value = UbicacionSeleccionada(i).Bloqueo
                                End With
                            Next
                        End If

                        If dlgArtAlm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            If dlgArtAlm.dgUbicaciones.Rows.Count > 0 Then
                                Dim Cantidad As Integer = 0

                                Dim UbicacionOri() As clsAlbaranEntrada.strUbicacionStock

                                ' Same collection as in the raw-material branch, but each kept
                                ' location also records the line's size, measure and measure
                                ' quantity.
                                For Each FilaUbicacion As DataGridViewRow In dlgArtAlm.dgUbicaciones.Rows
                                    If CDec(TextoNumerico(FilaUbicacion.Cells(dlgArtAlm.cCantidad.Index).Value, "0", -1, False)) <> 0 Then
                                        If UbicacionOri Is Nothing Then
                                            ReDim UbicacionOri(0)
                                        Else
                                            ReDim Preserve UbicacionOri(UbicacionOri.GetLength(0))
                                        End If
                                        UbicacionOri(UbicacionOri.GetLength(0) - 1).NArticulo = NArticulo
                                        UbicacionOri(UbicacionOri.GetLength(0) - 1).Talla = Talla
                                        UbicacionOri(UbicacionOri.GetLength(0) - 1).Color = Color
                                        UbicacionOri(UbicacionOri.GetLength(0) - 1).NMedida = NMedida
                                        UbicacionOri(UbicacionOri.GetLength(0) - 1).CantidadMedida = CantidadMedida
                                        UbicacionOri(UbicacionOri.GetLength(0) - 1).NAlmacen = FilaUbicacion.Cells(dlgArtAlm.cNAlmacen.Index).Value
                                        UbicacionOri(UbicacionOri.GetLength(0) - 1).NomAlmacen = FilaUbicacion.Cells(dlgArtAlm.cNomAlmacen.Index).Value
                                        UbicacionOri(UbicacionOri.GetLength(0) - 1).Pasillo = FilaUbicacion.Cells(dlgArtAlm.cPasillo.Index).Value
                                        UbicacionOri(UbicacionOri.GetLength(0) - 1).Hilera = FilaUbicacion.Cells(dlgArtAlm.cHilera.Index).Value
                                        UbicacionOri(UbicacionOri.GetLength(0) - 1).Altura = FilaUbicacion.Cells(dlgArtAlm.cAltura.Index).Value
                                        UbicacionOri(UbicacionOri.GetLength(0) - 1).Cantidad = TextoNumerico(FilaUbicacion.Cells(dlgArtAlm.cCantidad.Index).Value, "0", -1, False)
                                        UbicacionOri(UbicacionOri.GetLength(0) - 1).Bloqueo = FilaUbicacion.Cells(dlgArtAlm.cBloqueo.Index).Value
                                    End If
                                Next

                                dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag = Nothing
                                dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag = UbicacionOri
                                dgConceptos.Rows(e.RowIndex).Cells(cCantidadRecibida.Name).Value = TextoNumerico(dlgArtAlm.lbCantidadAsignada.Text, "", -1, False)
                            Else
                                dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag = Nothing
                                dgConceptos.Rows(e.RowIndex).Cells(cCantidadRecibida.Name).Value = ""
                            End If

                            If CDec(TextoNumerico(dgConceptos.Rows(e.RowIndex).Cells(cCantidadRecibida.Name).Value, "0", -1, False)) <> 0 Then
                                dgConceptos.Rows(e.RowIndex).DefaultCellStyle.BackColor = System.Drawing.Color.LightGreen
                            Else
                                dgConceptos.Rows(e.RowIndex).DefaultCellStyle.BackColor = System.Drawing.Color.LightCoral
                            End If

                            ValidarCantidadUbicacionesFila(e.RowIndex)

                        End If
                        dlgArtAlm.Dispose()
                    End If

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Sets every article row's received quantity to its pending quantity. Supplier header rows
    ''' have no article number, parse as 0 and are skipped. Each row's existing locations are passed
    ''' with the rebuilt detail row to the location check. The array variable is then written back
    ''' to the Tag, so what the call leaves in it replaces the stored selection. Colour and
    ''' validation are then refreshed just as after the dialog.
    ''' </summary>
    Private Sub btnRecibirPendiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecibirPendiente.Click
        For Each FilaGrid As DataGridViewRow In dgConceptos.Rows
            If CInt(TextoNumerico(FilaGrid.Cells(cNArticulo.Name).Value, "0", -1, False)) > 0 Then
                FilaGrid.Cells(cCantidadRecibida.Name).Value = FilaGrid.Cells(cCantidadPendiente.Name).Value
                Dim UbicacionOri() As clsAlbaranEntrada.strUbicacionStock = CType(FilaGrid.Cells(cUbicacionesStock.Name).Tag, clsAlbaranEntrada.strUbicacionStock())
                Dim RowConcepto As dsAplicacion.DetalleAlbaranEntradaRow = AsignarDatosTablaFila(FilaGrid)
                clsAlbaranEntrada.ComprobarUbicacionesFilaDetalleAlbaran(RowConcepto, UbicacionOri)
                If UbicacionOri Is Nothing Then
                    FilaGrid.Cells(cUbicacionesStock.Name).Tag = Nothing
                Else
                    FilaGrid.Cells(cUbicacionesStock.Name).Tag = Nothing
                    FilaGrid.Cells(cUbicacionesStock.Name).Tag = UbicacionOri
                End If
                If CDec(TextoNumerico(FilaGrid.Cells(cCantidadRecibida.Name).Value, "0", -1, False)) <> 0 Then
                    FilaGrid.DefaultCellStyle.BackColor = Color.LightGreen
                Else
                    FilaGrid.DefaultCellStyle.BackColor = Color.LightCoral
                End If

                ValidarCantidadUbicacionesFila(FilaGrid.Index)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Flags a row in the grid's error glyph when stock locations are required but missing. The
    ''' warehouse module must be on, the row must have no stored locations, a nonzero received
    ''' quantity and an article number above 0. Otherwise the error is cleared. btnContinuar refuses
    ''' to save while any row still has error text.
    ''' </summary>
    Private Sub ValidarCantidadUbicacionesFila(ByVal Fila As Integer)

        If moduloAlmacen And dgConceptos.Rows(Fila).Cells(cUbicacionesStock.Name).Tag Is Nothing And _
            CDec(TextoNumerico(ExtraeCampo(dgConceptos.Rows(Fila).Cells(cCantidadRecibida.Name).Value, "", "dd/MM/yy"), "0", -1, False)) <> CDec(0) And _
            CInt(TextoNumerico(dgConceptos.Rows(Fila).Cells(cNArticulo.Name).Value, "0", -1, False)) > 0 Then

            ' The message names the row's origin, defaulting to "Artículo" when the origin cell is
            ' empty.
            dgConceptos.Rows(Fila).ErrorText = "No se han indicado las ubicaciones de stock del " & ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, "Artículo", "dd/MM/yy") & "."

        Else
            dgConceptos.Rows(Fila).ErrorText = ""
        End If

    End Sub

    Private Sub dgConceptos_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellContentClick

    End Sub

    ''' <summary>
    ''' Saves the received lines as goods-receipt notes, one per consecutive block of rows with the
    ''' same supplier number. Lines with no article or a zero received quantity are skipped. Within
    ''' a note, each order that has at least one saved line is preceded by a text-only line carrying
    ''' the Articulo text of that order's first grid row. Lines are numbered in sequence; for
    ''' example, an order header is 1, its two lines are 2 and 3, and the next order's header is 4.
    ''' </summary>
    Private Sub btnContinuar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinuar.Click

        Dim AlbaranCabEntrada As clsAlbaranEntrada
        Dim NumeroLinea As Integer, NPedidoActual As String, SwAlbaran As Boolean, DescripcionPedido As String
        Dim Row As New DataGridViewRow
        Dim CabPrimera As String = ""
        Dim dtLineasPedido As New dsAplicacion.PedidosDataTable

        'Para ver si hay formatos con cantidades que se desean puestos o en caso de haberse indicado que Si que exista Ubicación
        For Each Row In dgConceptos.Rows
            ' Any row still carrying error text stops the whole save before anything is written.
            If Not Row.IsNewRow Then
                If Not Row.ErrorText = "" Then
                    MsgBox("Hay errores en alguna de las filas de la recepción. Revise las filas marcadas con un asterisco rojo. No se han indicado ubicaciones de stock en estas filas", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If
        Next

        For Each Row In dgConceptos.Rows
            If Not Row.IsNewRow Then

                'Crear Albarán de Entrada al cambiar de Proveedor
                If CabPrimera <> Row.Cells(cNProveedor.Name).Value Then

                    ' A supplier change first saves the note built for the previous supplier. It
                    ' saves only when at least one order line was added, so a supplier whose rows
                    ' were all skipped produces no note.
                    If CabPrimera <> "" And dtLineasPedido.Rows.Count > 0 Then
                        If GuardarAlbaranEntrada(AlbaranCabEntrada, dtLineasPedido) = False Then
                            MsgBox("Error Guardando Albaranes de Entrada. Revise los albaranes de entradas creados", MsgBoxStyle.Critical)
                            ' A failed save closes the form at once; notes already saved for
                            ' earlier suppliers are kept.
                            Close()
                            Exit Sub
                        End If
                    End If

                    CabPrimera = Row.Cells(cNProveedor.Name).Value
                    AlbaranCabEntrada = New clsAlbaranEntrada
                    dtLineasPedido = New dsAplicacion.PedidosDataTable
                    SwAlbaran = False
                    DescripcionPedido = ""
                    NumeroLinea = 0

                End If

                ' A new order number only records the description and arms SwAlbaran. The order's
                ' header line is added lazily, when its first line with an article and a quantity
                ' appears.
                If NPedidoActual <> Row.Cells(cNPedido.Name).Value Then
                    NPedidoActual = Row.Cells(cNPedido.Name).Value
                    DescripcionPedido = Row.Cells(cArticulo.Name).Value
                    SwAlbaran = False
                End If

                ' Rows with an empty supplier number are not turned into receipt lines.
                If Row.Cells(cNProveedor.Name).Value <> "" Then
                    Dim RowConcepto As dsAplicacion.DetalleAlbaranEntradaRow = AsignarDatosTablaFila(Row)

                    If RowConcepto.NArticulo > 0 And RowConcepto.Cantidad <> 0 Then
                        If SwAlbaran = False Then
                            NumeroLinea += 1
                            Dim CabeceraPedido As dsAplicacion.DetalleAlbaranEntradaRow = AlbaranCabEntrada.dtDetalleAlbaran.NewDetalleAlbaranEntradaRow()
                            CabeceraPedido.NConcepto = NumeroLinea
                            CabeceraPedido.Concepto = DescripcionPedido
                            AlbaranCabEntrada.dtDetalleAlbaran.AddDetalleAlbaranEntradaRow(CabeceraPedido)
                            ' Each order number enters the order list once, when its header line
                            ' is added, and that list is later handed to the saved note.
                            dtLineasPedido.AddPedidosRow(NPedidoActual)
                            SwAlbaran = True
                        End If

                        NumeroLinea += 1
                        RowConcepto.NConcepto = NumeroLinea
                        ' The rebuilt row is detached, so its values are copied in as a new row
                        ' rather than the row object itself being added.
                        AlbaranCabEntrada.dtDetalleAlbaran.Rows.Add(RowConcepto.ItemArray)

                        Dim UbicacionOri() As clsAlbaranEntrada.strUbicacionStock = CType(Row.Cells(cUbicacionesStock.Name).Tag, clsAlbaranEntrada.strUbicacionStock())
                        If Not UbicacionOri Is Nothing Then
                            Dim index As Integer
                            ' Each nonzero location is linked to the line through its line number
                            ' and its position in the array. Skipped zero entries leave gaps, e.g.
                            ' positions 0 and 2 when position 1 has no quantity.
                            For index = 0 To UbicacionOri.GetLength(0) - 1
                                If UbicacionOri(index).Cantidad <> 0 Then
                                    AlbaranCabEntrada.dtDetalleUbicaciones.AddDetalleUbicacionesRow(NumeroLinea, index, UbicacionOri(index).NAlmacen, UbicacionOri(index).NomAlmacen, UbicacionOri(index).Pasillo, UbicacionOri(index).Hilera, UbicacionOri(index).Altura, UbicacionOri(index).Cantidad, UbicacionOri(index).Bloqueo)
                                End If
                            Next
                        End If
                    End If
                End If
            End If
        Next

        ' Saves the last supplier's note, which the supplier-change check inside the loop never
        ' reaches. A failure here only shows the message, and the form closes afterwards either
        ' way.
        If CabPrimera <> "" And dtLineasPedido.Rows.Count > 0 Then
            If GuardarAlbaranEntrada(AlbaranCabEntrada, dtLineasPedido) = False Then
                MsgBox("Error Guardando Albaranes de Entrada. Revise los albaranes de entradas creados", MsgBoxStyle.Critical)
            End If
        End If

        Close()

    End Sub

    ''' <summary>
    ''' Builds the note to save from the order list and reuses the accumulated detail and location
    ''' tables by reference, then recalculates the amounts and saves. The save's message text is not
    ''' used; its boolean result is returned. When either table is empty the function ends without a
    ''' Return, so it yields False, the Boolean default.
    ''' </summary>
    Private Function GuardarAlbaranEntrada(ByRef DatosEntrada As clsAlbaranEntrada, ByVal Pedidos As dsAplicacion.PedidosDataTable) As Boolean

        If DatosEntrada.dtDetalleAlbaran.Rows.Count > 0 And Pedidos.Rows.Count > 0 Then

            Dim Mensaje As String = ""
            Dim AlbaranEntrada As New clsAlbaranEntrada(Pedidos)
            AlbaranEntrada.dtDetalleAlbaran = DatosEntrada.dtDetalleAlbaran
            AlbaranEntrada.dtDetalleUbicaciones = DatosEntrada.dtDetalleUbicaciones
            AlbaranEntrada.CalcularImportes()

            Return AlbaranEntrada.Guardar(Mensaje)

        End If

    End Function

End Class
