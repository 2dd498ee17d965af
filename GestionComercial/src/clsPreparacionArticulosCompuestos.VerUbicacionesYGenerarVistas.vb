' Lets the user choose stock locations for one line of a composite-article preparation, and builds
' flat view tables that pair each preparation line with its planned and already-prepared
' locations. The shared dialog routine preloads any locations chosen earlier, along with the
' current stock at each one. When the user accepts, it rebuilds the caller's array from the grid
' rows that have a nonzero quantity. The two view generators do the same merge, one for composite
' articles and one for base articles, reading the detail and location tables held on the instance.
' Each fills a fresh view table and hands a copy of it to an ordering routine, so those tables
' must be loaded before either generator is called.
Partial Public Class clsPreparacionArticulosCompuestos

    ''' <summary>
    ''' Ubicaciones is both input and output. On entry it holds the locations assigned earlier,
    ''' which are shown in the grid, and Nothing means the grid starts empty. On exit it is rebuilt
    ''' from the rows accepted in the dialog. It becomes Nothing when the measure does not exist,
    ''' when the grid is empty, or when every row has a zero quantity. If the dialog is cancelled,
    ''' the array is left exactly as it was passed in.
    ''' </summary>
    Public Shared Sub VerUbicacionesFilaDetallePreparacion(ByVal Fila As dsAplicacion.DetallePreparacionArticulosCompuestosRow, _
                                                           ByRef Ubicaciones() As clsAlbaranSalida.strUbicacionStock, _
                                                           ByVal TipoCantidad As TiposCantidad)
        Dim f As DialogResult

        ' The quantity to assign depends on TipoCantidad: Preparar uses CantidadPreparar, and any
        ' other value uses CantidadPreparada. The same number is shown in the label and set as
        ' CantidadAlbaran on the dialog.
        Dim Cantidad As Decimal = IIf(TipoCantidad = TiposCantidad.Preparar, Fila.CantidadPreparar, Fila.CantidadPreparada)

        ' The dialog only opens when this article, size, colour and measure combination exists.
        ' Otherwise the Else branch clears the caller's array without showing anything.
        If clsDatosArticulo.ExisteMedida(Fila.NArticulo, Fila.Talla, Fila.Color, Fila.NMedida) Then
            Using dlg As New dlgUbicacionesLineaAlbaran
            dlg.Text = "Ubicaciones donde ubicar el Stock del Artículo"

            ' The dialog is set up in sale mode with an article origin and a blank previous
            ' albaran number before any rows are added.
            dlg.NAlbaranAnt = ""
            dlg.TipoAlbaran = dlgUbicacionesLineaAlbaran.TipAlbaran.Venta
            dlg.Origen = dlgUbicacionesLineaAlbaran.TipOrigen.Articulo
            dlg.lbArticulo.Text = (Fila.Referencia & " - " & Fila.Concepto)
            dlg.lbTalla.Text = Fila.Talla
            dlg.lbColor.Text = Fila.Color
            dlg.lbNMedida.Text = Fila.NMedida
            dlg.lbCantidadAAsignar.Text = Cantidad

            ' The article key and both quantities are set on the dialog as well as in the labels,
            ' so its own logic can work with them.
            dlg.NArticulo = Fila.NArticulo
            dlg.Talla = Fila.Talla
            dlg.Color = Fila.Color
            dlg.NMedida = Fila.NMedida
            dlg.CantidadMedida = Fila.CantidadMedida
            dlg.CantidadAlbaran = Cantidad

            ' Rows are preloaded only when the caller already has a selection; with Nothing the
            ' user starts from an empty grid.
            If Not Ubicaciones Is Nothing Then
                ' Available stock is loaded once for the article, size and colour, without the
                ' measure. The view over it is then refiltered for each preloaded location instead
                ' of querying again per row.
                Dim dt As DataTable = clsDatosArticulo.CargarUbicacionesStockDisponible(Fila.NArticulo, Fila.Talla, Fila.Color, Nothing, "", clsDatosArticulo.TiposOrdenUbicaciones.ConfigSalidasAlmacen, True, Nothing, True)
                Dim dv As New DataView(dt)
                Dim StockUbicacion As Decimal = 0

                ' Each earlier location becomes one grid row, and its stock is looked up using the
                ' four-part key of warehouse, aisle, row and height.
                For i As Integer = 0 To Ubicaciones.GetLength(0) - 1
                    ' The stock value is reset on every pass, so a location with no matching stock
                    ' row shows 0 instead of the figure carried over from the previous location.
                    StockUbicacion = 0
                    dv.RowFilter = "NAlmacen='" & Ubicaciones(i).NAlmacen & "' AND NPasillo='" & Ubicaciones(i).Pasillo & _
                                                                "' AND Hilera='" & Ubicaciones(i).Hilera & "' AND Altura='" & Ubicaciones(i).Altura & "'"

                    Dim iFila As Integer = dlg.dgUbicaciones.Rows.Add()
                    With dlg.dgUbicaciones.Rows(iFila)
                        .Cells(dlg.cNAlmacen.Index).Value = Ubicaciones(i).NAlmacen
                        .Cells(dlg.cNomAlmacen.Index).Value = Ubicaciones(i).NomAlmacen
                        .Cells(dlg.cPasillo.Index).Value = Ubicaciones(i).Pasillo
                        .Cells(dlg.cHilera.Index).Value = Ubicaciones(i).Hilera
                        .Cells(dlg.cAltura.Index).Value = Ubicaciones(i).Altura
                        ' Stock is divided by CantidadMedida to express it in measure units; for
                        ' example, 24 units with CantidadMedida 6 shows 4. Only the first matching
                        ' stock row is used, and the division is skipped when CantidadMedida is 0,
                        ' so the cell stays 0.
                        If dv.Count > 0 And Fila.CantidadMedida <> 0 Then
                            StockUbicacion = ExtraeCampo(dv(0).Item("Cantidad"), 0, "dd/MM/yy") / Fila.CantidadMedida
                        End If
                        .Cells(dlg.cStock.Index).Value = StockUbicacion
                        ' The Cantidad column starts at the quantity previously assigned to this
                        ' location, so the user edits the earlier split instead of starting again.
                        ' The Bloqueo flag is carried through unchanged.
                        .Cells(dlg.cCantidad.Index).Value = Ubicaciones(i).Cantidad
                        .Cells(dlg.cNMedida.Index).Value = dlg.NMedida
                        .Cells(dlg.cBloqueo.Index).Value = Ubicaciones(i).Bloqueo
                    End With
                Next
            End If

            ' The dialog is modal and is disposed by the Using block once this method has finished
            ' reading its grid.
            f = dlg.ShowDialog

            ' Only OK changes the result; any other dialog result leaves Ubicaciones untouched.
            If f = DialogResult.OK Then
                If dlg.dgUbicaciones.Rows.Count > 0 Then
                    Dim i As Integer = 0
                    ' The array is cleared before it is rebuilt, so the result holds only what the
                    ' grid contains now, not the rows passed in.
                    Ubicaciones = Nothing

                    For Each FilaUbicacion As DataGridViewRow In dlg.dgUbicaciones.Rows
                        ' Rows whose quantity converts to 0 are dropped, so a location can be
                        ' removed by blanking or zeroing its amount.
                        If TextoNumerico(FilaUbicacion.Cells(dlg.cCantidad.Index).Value, "0", -1, False) <> 0 Then
                            ' The array grows by one element per kept row. ReDim Ubicaciones(0)
                            ' gives length 1, and ReDim Preserve to the current length adds one
                            ' element; for example, length 2 becomes indices 0 to 2. The new
                            ' element is always the last one, GetLength(0) - 1.
                            If Ubicaciones Is Nothing Then
                                ReDim Ubicaciones(0)
                            Else
                                ReDim Preserve Ubicaciones(Ubicaciones.GetLength(0))
                            End If
                            ' Article identity comes from the preparation line rather than the
                            ' grid, so every returned entry refers to the same article, size,
                            ' colour and measure.
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).NArticulo = Fila.NArticulo
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Talla = Fila.Talla
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Color = Fila.Color
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).NMedida = Fila.NMedida
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).CantidadMedida = Fila.CantidadMedida

                            ' Location fields are copied straight from the grid cells. Quantity
                            ' and Bloqueo are converted through the same helpers used when the
                            ' rows were filtered and loaded.
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).NAlmacen = FilaUbicacion.Cells(dlg.cNAlmacen.Index).Value
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).NomAlmacen = FilaUbicacion.Cells(dlg.cNomAlmacen.Index).Value
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Pasillo = FilaUbicacion.Cells(dlg.cPasillo.Index).Value
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Hilera = FilaUbicacion.Cells(dlg.cHilera.Index).Value
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Altura = FilaUbicacion.Cells(dlg.cAltura.Index).Value
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Cantidad = TextoNumerico(FilaUbicacion.Cells(dlg.cCantidad.Index).Value, "0", -1, False)
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Bloqueo = ExtraeCampo(FilaUbicacion.Cells(dlg.cBloqueo.Index).Value, False, "dd/MM/yy")
                        End If
                    Next
                Else
                    ' An OK with an empty grid clears the selection.
                    Ubicaciones = Nothing

                End If
            End If
            End Using
        Else
            ' With no matching measure, the caller receives Nothing and no locations are assigned.
            Ubicaciones = Nothing

        End If
    End Sub

    ''' <summary>
    ''' Builds one view row for each location of each composite preparation line, merging the
    ''' planned and prepared location tables. A location that appears in both gives a single row
    ''' carrying both quantities. A location only in the plan gets prepared = 0, and a location only
    ''' in the prepared table gets planned = 0.
    ''' </summary>
    Public Sub GenerarVistaDetallePreparacionArticulosCompuestos()
        ' The view table is replaced on every call, so rows from earlier runs never pile up.
        dtVistaDetallePreparacionUbicaciones = New dsAplicacion.VistaDetallePreparacionArticulosCompuestosUbicDataTable

        ' Both views are created once and refiltered for each preparation line by NConcepto.
        Dim dvPreparar As New DataView(dtDetalleUbicacionesPreparar)
        Dim dvPreparado As New DataView(dtDetalleUbicacionesPreparado)

        For Each Fila As dsAplicacion.DetallePreparacionArticulosCompuestosRow In dtDetallePreparacion.Rows
            dvPreparar.RowFilter = "NConcepto='" & Fila.NConcepto.ToString & "'"
            dvPreparado.RowFilter = "NConcepto='" & Fila.NConcepto.ToString & "'"
            ' ToTable copies this line's prepared rows. Matched rows can then be deleted from the
            ' copy without touching dtDetalleUbicacionesPrepared, and whatever is left is the set
            ' of prepared-only locations.
            Dim dtPreparado As DataTable = dvPreparado.ToTable
            Dim dvPreparadoFila As New DataView(dtPreparado)

            If dvPreparar.Count > 0 Then
                For Each FilaUb As DataRowView In dvPreparar
                    Dim Cantidad As Decimal
                    ' Planned and prepared rows are matched on the four-part location key.
                    dvPreparadoFila.RowFilter = "NAlmacen='" & FilaUb("NAlmacen") & "' AND NPasillo='" & FilaUb("NPasillo") & _
                                                "' AND Hilera='" & FilaUb("Hilera") & "' AND Altura='" & FilaUb("Altura") & "'"

                    If dvPreparadoFila.Count > 0 Then
                        ' Only the first match supplies the prepared quantity. All matches are
                        ' then deleted so the leftover loop below cannot emit them again. Deleting
                        ' index 0 repeatedly works because each deleted row drops out of the
                        ' filtered view. Example: planned A and B with prepared A=3 and C=2 gives
                        ' A (prepared 3), B (prepared 0), then C (planned 0, prepared 2).
                        Cantidad = dvPreparadoFila(0)("Cantidad")
                        Do While dvPreparadoFila.Count > 0
                            dvPreparadoFila.Delete(0)
                        Loop
                        ' The deletions are committed so that dtPreparado.Rows, which is read by
                        ' the leftover loop, holds only rows that had no planned match.
                        dtPreparado.AcceptChanges()
                    Else
                        Cantidad = 0
                    End If
                    ' Each row is laid out as the line's own fields, then the location index, a
                    ' combined NAlmacen-NPasillo-Hilera-Altura label and the separate location
                    ' fields. Next come the planned quantity taken from the plan row and the
                    ' matched prepared quantity, and finally the fixed values 0, 0, "" and "".
                    dtVistaDetallePreparacionUbicaciones.AddVistaDetallePreparacionArticulosCompuestosUbicRow(Fila.NConcepto, _
                                                                              Fila.NArticulo, _
                                                                              Fila.Referencia, _
                                                                              Fila.Concepto, _
                                                                              Fila.Talla, _
                                                                              Fila.Color, _
                                                                              Fila.CantidadPreparar, _
                                                                              Fila.CantidadPreparada, _
                                                                              Fila.Precio, _
                                                                              Fila.Importe, _
                                                                              Fila.ImporteConDto1, _
                                                                              Fila.Dto, _
                                                                              Fila.Dto2, _
                                                                              Fila.NTipoIva, _
                                                                              Fila.NombreTipoIva, _
                                                                              Fila.CodBarras, _
                                                                              Fila.CodBarras2, _
                                                                              Fila.ReferenciaCliente, _
                                                                              Fila.CodBarrasCliente, _
                                                                              Fila.ReferenciaProveedor, _
                                                                              Fila.CodBarrasProveedor, _
                                                                              Fila.NMedida, _
                                                                              Fila.CantidadMedida, _
                                                                              Fila.PorcentajeComision, _
                                                                              Fila.ValorComision, _
                                                                              Fila.NCliente, _
                                                                              Fila.NombreCliente, _
                         FilaUb("Indice"), _
                         FilaUb("NAlmacen") & "-" & FilaUb("NPasillo") & "-" & FilaUb("Hilera") & "-" & FilaUb("Altura"), _
                         FilaUb("NAlmacen"), _
                         FilaUb("NombreAlmacen"), _
                         FilaUb("NPasillo"), _
                         FilaUb("Hilera"), _
                         FilaUb("Altura"), _
                         FilaUb("Bloqueo"), _
                         FilaUb("Cantidad"), _
                         Cantidad, _
                         0, _
                         0, _
                         "", _
                         "")
                Next
            End If

            ' These leftover rows are prepared locations that are not in the plan, so the planned
            ' quantity is written as 0 and the prepared quantity is their own Cantidad.
            If dtPreparado.Rows.Count > 0 Then
                For Each FilaUb As DataRow In dtPreparado.Rows
                    dtVistaDetallePreparacionUbicaciones.AddVistaDetallePreparacionArticulosCompuestosUbicRow(Fila.NConcepto, _
                                                                              Fila.NArticulo, _
                                                                              Fila.Referencia, _
                                                                              Fila.Concepto, _
                                                                              Fila.Talla, _
                                                                              Fila.Color, _
                                                                              Fila.CantidadPreparar, _
                                                                              Fila.CantidadPreparada, _
                                                                              Fila.Precio, _
                                                                              Fila.Importe, _
                                                                              Fila.ImporteConDto1, _
                                                                              Fila.Dto, _
                                                                              Fila.Dto2, _
                                                                              Fila.NTipoIva, _
                                                                              Fila.NombreTipoIva, _
                                                                              Fila.CodBarras, _
                                                                              Fila.CodBarras2, _
                                                                              Fila.ReferenciaCliente, _
                                                                              Fila.CodBarrasCliente, _
                                                                              Fila.ReferenciaProveedor, _
                                                                              Fila.CodBarrasProveedor, _
                                                                              Fila.NMedida, _
                                                                              Fila.CantidadMedida, _
                                                                              Fila.PorcentajeComision, _
                                                                              Fila.ValorComision, _
                                                                              Fila.NCliente, _
                                                                              Fila.NombreCliente, _
                                                                              FilaUb("Indice"), _
                                                                              FilaUb("NAlmacen") & "-" & FilaUb("NPasillo") & "-" & FilaUb("Hilera") & "-" & FilaUb("Altura"), _
                                                                              FilaUb("NAlmacen"), _
                                                                              FilaUb("NombreAlmacen"), _
                                                                              FilaUb("NPasillo"), _
                                                                              FilaUb("Hilera"), _
                                                                              FilaUb("Altura"), _
                                                                              FilaUb("Bloqueo"), _
                                                                              0, _
                                                                              FilaUb("Cantidad"), _
                                                                              0, _
                                                                              0, _
                                                                              "", _
                                                                              "")
                Next
            End If
        Next

        ' A copy of the table is passed to the ordering routine, so that routine works on a
        ' separate DataTable, not on dtVistaDetallePreparacionUbicaciones itself.
        OrdenarVistaDetallePreparacionArticulosCompuestos(dtVistaDetallePreparacionUbicaciones.Copy)
    End Sub

    ''' <summary>
    ''' Performs the same merge as GenerarVistaDetallePreparacionArticulosCompuestos, but for base
    ''' articles, reading the ArticulosBase tables and filling
    ''' dtVistaDetallePreparacionUbicacionesArticulosBase. Any change to the column order or to the
    ''' matching rules should be made in both methods so the two views stay consistent.
    ''' </summary>
    Public Sub GenerarVistaDetallePreparacionArticulosBase()
        dtVistaDetallePreparacionUbicacionesArticulosBase = New dsAplicacion.VistaDetallePreparacionArticulosCompuestosUbicDataTable

        Dim dvPreparar As New DataView(dtDetalleUbicacionesArticulosBasePreparar)
        Dim dvPreparado As New DataView(dtDetalleUbicacionesArticulosBasePreparado)

        ' Lines come from dtDetallePreparacionArticulosBase, while each line's planned and
        ' prepared locations are selected by NConcepto from the base-article location tables.
        For Each Fila As dsAplicacion.DetallePreparacionArticulosCompuestosRow In dtDetallePreparacionArticulosBase.Rows
            dvPreparar.RowFilter = "NConcepto='" & Fila.NConcepto.ToString & "'"
            dvPreparado.RowFilter = "NConcepto='" & Fila.NConcepto.ToString & "'"
            ' The per-line copy keeps deletions away from
            ' dtDetalleUbicacionesArticulosBasePreparado and leaves only the prepared-only
            ' locations behind.
            Dim dtPreparado As DataTable = dvPreparado.ToTable
            Dim dvPreparadoFila As New DataView(dtPreparado)

            If dvPreparar.Count > 0 Then
                For Each FilaUb As DataRowView In dvPreparar
                    Dim Cantidad As Decimal
                    dvPreparadoFila.RowFilter = "NAlmacen='" & FilaUb("NAlmacen") & "' AND NPasillo='" & FilaUb("NPasillo") & _
                                                "' AND Hilera='" & FilaUb("Hilera") & "' AND Altura='" & FilaUb("Altura") & "'"

                    ' The first match gives the prepared quantity, and every match is removed so
                    ' it is not written again as a leftover row.
                    If dvPreparadoFila.Count > 0 Then
                        Cantidad = dvPreparadoFila(0)("Cantidad")
                        Do While dvPreparadoFila.Count > 0
                            dvPreparadoFila.Delete(0)
                        Loop
                        ' The deletions are committed before the leftover loop reads
                        ' dtPreparado.Rows.
                        dtPreparado.AcceptChanges()
                    Else
                        Cantidad = 0
                    End If
                    ' Same column layout as the composite view: line fields, then location fields,
                    ' then planned and prepared quantities, then the fixed values 0, 0, "" and "".
                    dtVistaDetallePreparacionUbicacionesArticulosBase.AddVistaDetallePreparacionArticulosCompuestosUbicRow(Fila.NConcepto, _
                                                                              Fila.NArticulo, _
                                                                              Fila.Referencia, _
                                                                              Fila.Concepto, _
                                                                              Fila.Talla, _
                                                                              Fila.Color, _
                                                                              Fila.CantidadPreparar, _
                                                                              Fila.CantidadPreparada, _
                                                                              Fila.Precio, _
                                                                              Fila.Importe, _
                                                                              Fila.ImporteConDto1, _
                                                                              Fila.Dto, _
                                                                              Fila.Dto2, _
                                                                              Fila.NTipoIva, _
                                                                              Fila.NombreTipoIva, _
                                                                              Fila.CodBarras, _
                                                                              Fila.CodBarras2, _
                                                                              Fila.ReferenciaCliente, _
                                                                              Fila.CodBarrasCliente, _
                                                                              Fila.ReferenciaProveedor, _
                                                                              Fila.CodBarrasProveedor, _
                                                                              Fila.NMedida, _
                                                                              Fila.CantidadMedida, _
                                                                              Fila.PorcentajeComision, _
                                                                              Fila.ValorComision, _
                                                                              Fila.NCliente, _
                                                                              Fila.NombreCliente, _
                         FilaUb("Indice"), _
                         FilaUb("NAlmacen") & "-" & FilaUb("NPasillo") & "-" & FilaUb("Hilera") & "-" & FilaUb("Altura"), _
                         FilaUb("NAlmacen"), _
                         FilaUb("NombreAlmacen"), _
                         FilaUb("NPasillo"), _
                         FilaUb("Hilera"), _
                         FilaUb("Altura"), _
                         FilaUb("Bloqueo"), _
                         FilaUb("Cantidad"), _
                         Cantidad, _
                         0, _
                         0, _
                         "", _
                         "")
                Next
            End If

            ' Prepared base-article locations with no planned match are added with a planned
            ' quantity of 0.
            If dtPreparado.Rows.Count > 0 Then
                For Each FilaUb As DataRow In dtPreparado.Rows
                    dtVistaDetallePreparacionUbicacionesArticulosBase.AddVistaDetallePreparacionArticulosCompuestosUbicRow(Fila.NConcepto, _
                                                                              Fila.NArticulo, _
                                                                              Fila.Referencia, _
                                                                              Fila.Concepto, _
                                                                              Fila.Talla, _
                                                                              Fila.Color, _
                                                                              Fila.CantidadPreparar, _
                                                                              Fila.CantidadPreparada, _
                                                                              Fila.Precio, _
                                                                              Fila.Importe, _
                                                                              Fila.ImporteConDto1, _
                                                                              Fila.Dto, _
                                                                              Fila.Dto2, _
                                                                              Fila.NTipoIva, _
                                                                              Fila.NombreTipoIva, _
                                                                              Fila.CodBarras, _
                                                                              Fila.CodBarras2, _
                                                                              Fila.ReferenciaCliente, _
                                                                              Fila.CodBarrasCliente, _
                                                                              Fila.ReferenciaProveedor, _
                                                                              Fila.CodBarrasProveedor, _
                                                                              Fila.NMedida, _
                                                                              Fila.CantidadMedida, _
                                                                              Fila.PorcentajeComision, _
                                                                              Fila.ValorComision, _
                                                                              Fila.NCliente, _
                                                                              Fila.NombreCliente, _
                                                                              FilaUb("Indice"), _
                                                                              FilaUb("NAlmacen") & "-" & FilaUb("NPasillo") & "-" & FilaUb("Hilera") & "-" & FilaUb("Altura"), _
                                                                              FilaUb("NAlmacen"), _
                                                                              FilaUb("NombreAlmacen"), _
                                                                              FilaUb("NPasillo"), _
                                                                              FilaUb("Hilera"), _
                                                                              FilaUb("Altura"), _
                                                                              FilaUb("Bloqueo"), _
                                                                              0, _
                                                                              FilaUb("Cantidad"), _
                                                                              0, _
                                                                              0, _
                                                                              "", _
                                                                              "")
                Next
            End If
        Next

        ' A copy of the base-article view is handed to its own ordering routine, in the same way
        ' as for the composite view.
        OrdenarVistaDetallePreparacionArticulosBase(dtVistaDetallePreparacionUbicacionesArticulosBase.Copy)
    End Sub

End Class
