' Builds the picking-location data for order-preparation lines in two steps, one per method. The
' shared method opens a location dialog for one detail line. It pre-fills the dialog from the
' caller's location array and the stock available at each location, then rebuilds that array from
' the grid when the user confirms. The instance method combines the class tables
' dtDetallePreparacion, dtDetalleUbicacionesPreparar and dtDetalleUbicacionesPreparado into a
' freshly built dtVistaDetallePreparacionUbicaciones. That view has one row per planned location,
' plus one per prepared location that matched no planned one. Those three tables must be loaded
' before it runs.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Windows.Forms
Imports CrystalDecisions.Shared
Imports Advantech.Adam

Partial Public Class clsPreparacionPedidos

    ''' <summary>
    ''' Lets the user pick locations for one detail line and returns them through the ByRef array.
    ''' Nothing comes back when the measure does not exist, when the confirmed grid is empty, or
    ''' when every grid quantity is zero. On Cancel the array is left exactly as passed. On OK it is
    ''' rebuilt only from the grid, so entries the user removed or zeroed disappear.
    ''' </summary>
    Public Shared Sub VerUbicacionesFilaDetallePreparacion(ByVal Fila As dsAplicacion.DetallePreparacionPedidosRow, _
                                                           ByRef Ubicaciones() As clsAlbaranSalida.strUbicacionStock, _
                                                           ByVal TipoCantidad As TiposCantidad)
        Dim dlgUbicar As dlgUbicacionesLineaPreparacion
        Dim Articulos As clsDatosArticulo

        Dim CantidadAAsignar As Decimal
        Dim dtStock As DataTable
        Dim dvStock As DataView
        Dim CantStock As Decimal
        Dim FilaGrid As Integer

        Dim I As Integer

        Dim FilaGridView As DataGridViewRow

        ' TipoCantidad picks which quantity the dialog must distribute: CantidadPreparar for
        ' Preparar, CantidadPreparada for any other value. IIf evaluates both properties before
        ' choosing.
        CantidadAAsignar = IIf(TipoCantidad = TiposCantidad.Preparar, Fila.CantidadPreparar, Fila.CantidadPreparada)

        ' The dialog only opens when the article/size/colour/measure combination exists. Otherwise
        ' the caller gets Nothing, which clears any locations it held.
        If clsDatosArticulo.ExisteMedida(Fila.NArticulo, Fila.Talla, Fila.Color, Fila.NMedida) Then

            'PREPARAR DIALOGO
            dlgUbicar = New dlgUbicacionesLineaPreparacion
            Articulos = New clsDatosArticulo

            ' The article is loaded only so the dialog can be told whether it uses lot control.
            Articulos.CargarDatosDesdeColumna(Fila.NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")

            dlgUbicar.NAlbaranAnt = ""
            dlgUbicar.TipoAlbaran = dlgUbicacionesLineaPreparacion.TipAlbaran.Venta
            dlgUbicar.Origen = dlgUbicacionesLineaPreparacion.TipOrigen.Articulo
            dlgUbicar.lbArticulo.Text = Fila.Referencia & " - " & Fila.Concepto
            dlgUbicar.lbTalla.Text = Fila.Talla
            dlgUbicar.lbColor.Text = Fila.Color
            dlgUbicar.lbNMedida.Text = Fila.NMedida

            ' The quantity goes both to the visible label and to CantidadAlbaran, so the dialog
            ' has it as a number as well as text.
            dlgUbicar.lbCantidadAAsignar.Text = CantidadAAsignar

            dlgUbicar.NArticulo = Fila.NArticulo
            dlgUbicar.Talla = Fila.Talla
            dlgUbicar.Color = Fila.Color
            dlgUbicar.NMedida = Fila.NMedida
            dlgUbicar.CantidadMedida = Fila.CantidadMedida

            dlgUbicar.CantidadAlbaran = CantidadAAsignar

            dlgUbicar.ControlLotes = Articulos.ControlLotes

            ' A Nothing array means there is nothing to pre-fill, so the grid opens empty and the
            ' stock query is skipped.
            If Ubicaciones IsNot Nothing Then

                ' Available stock for the article, size and colour is loaded once, in the
                ' warehouse-exit ordering. Each pre-filled location then only needs a view filter
                ' rather than another query.
                dtStock = clsDatosArticulo.CargarUbicacionesStockDisponible(Fila.NArticulo, _
                                                                             Fila.Talla, _
                                                                             Fila.Color, _
                                                                             Nothing, _
                                                                             "", _
                                                                             clsDatosArticulo.TiposOrdenUbicaciones.ConfigSalidasAlmacen, _
                                                                             True, _
                                                                             Nothing, _
                                                                             False)
                dvStock = New DataView(dtStock)
                CantStock = 0


                ' Adds one grid row per location already chosen, in the array's order.
                For I = 0 To Ubicaciones.GetLength(0) - 1

                    ' Reset for each location, so a location with no matching stock row shows 0
                    ' rather than the previous location's stock.
                    CantStock = 0
                    ' A location is identified by the four parts warehouse, aisle, row and height.
                    ' All four must match for the stock row to count.
                    dvStock.RowFilter = "NAlmacen='" & Ubicaciones(I).NAlmacen & "'" & _
                                        " AND NPasillo='" & Ubicaciones(I).Pasillo & "'" & _
                                        " AND Hilera='" & Ubicaciones(I).Hilera & "'" & _
                                        " AND Altura='" & Ubicaciones(I).Altura & "'"

                    FilaGrid = dlgUbicar.dgUbicaciones.Rows.Add
                    FilaGridView = dlgUbicar.dgUbicaciones.Rows.Item(FilaGrid)
                    FilaGridView.Cells(dlgUbicar.cNAlmacen.Index).Value = Ubicaciones(I).NAlmacen
                    FilaGridView.Cells(dlgUbicar.cNomAlmacen.Index).Value = Ubicaciones(I).NomAlmacen
                    FilaGridView.Cells(dlgUbicar.cPasillo.Index).Value = Ubicaciones(I).Pasillo
                    FilaGridView.Cells(dlgUbicar.cHilera.Index).Value = Ubicaciones(I).Hilera
                    FilaGridView.Cells(dlgUbicar.cAltura.Index).Value = Ubicaciones(I).Altura

                    ' Stock is shown in measure units: the first matching row's Cantidad divided
                    ' by CantidadMedida. For example, 120 units with CantidadMedida 12 shows 10.
                    ' Only the first matching row is used, and a zero CantidadMedida leaves 0 to
                    ' avoid dividing by zero.
                    If dvStock.Count > 0 And Fila.CantidadMedida <> 0 Then
                        CantStock = ExtraeCampo(dvStock(0).Item("Cantidad"), 0, "dd/MM/yy") / Fila.CantidadMedida
                    End If

                    FilaGridView.Cells(dlgUbicar.cNLote.Index).Value = Ubicaciones(I).NLote
                    FilaGridView.Cells(dlgUbicar.cStock.Index).Value = CantStock
                    ' The quantity column starts with the amount previously assigned to this
                    ' location, and the user edits it there.
                    FilaGridView.Cells(dlgUbicar.cCantidad.Index).Value = Ubicaciones(I).Cantidad
                    FilaGridView.Cells(dlgUbicar.cNMedida.Index).Value = dlgUbicar.NMedida
                    FilaGridView.Cells(dlgUbicar.cBloqueo.Index).Value = Ubicaciones(I).Bloqueo

                    FilaGridView = Nothing

                Next

            End If

            ' Only OK changes the array. Cancel or closing the dialog leaves the caller's
            ' locations untouched.
            If dlgUbicar.ShowDialog = Windows.Forms.DialogResult.OK Then
                If dlgUbicar.dgUbicaciones.Rows.Count > 0 Then
                    FilaGrid = 0
                    ' The array is rebuilt from scratch, so its final contents depend only on what
                    ' the grid holds after editing.
                    Ubicaciones = Nothing
                    For Each FilaGridView In dlgUbicar.dgUbicaciones.Rows
                        ' Rows whose quantity reads as zero are dropped. If every row is zero, the
                        ' array stays Nothing, as if the grid were empty.
                        If TextoNumerico(FilaGridView.Cells(dlgUbicar.cCantidad.Index).Value, "0", -1, False) <> 0 Then
                            ' The array grows one element per kept row. The first row creates a
                            ' single element, and later rows extend it by one, with Preserve
                            ' keeping earlier entries.
                            If Ubicaciones Is Nothing Then
                                ReDim Ubicaciones(0)
                            Else
                                ReDim Preserve Ubicaciones(Ubicaciones.GetLength(0))
                            End If

                            ' Article, size, colour and measure come from the detail line rather
                            ' than the grid, so every returned entry belongs to this line.
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).NArticulo = Fila.NArticulo
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Talla = Fila.Talla
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Color = Fila.Color
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).NMedida = Fila.NMedida
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).CantidadMedida = Fila.CantidadMedida
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).NAlmacen = FilaGridView.Cells(dlgUbicar.cNAlmacen.Index).Value
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).NomAlmacen = FilaGridView.Cells(dlgUbicar.cNomAlmacen.Index).Value
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Pasillo = FilaGridView.Cells(dlgUbicar.cPasillo.Index).Value
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Hilera = FilaGridView.Cells(dlgUbicar.cHilera.Index).Value
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Altura = FilaGridView.Cells(dlgUbicar.cAltura.Index).Value
                            ' The quantity is re-read from the grid cell with the same conversion
                            ' used in the zero test above, so a kept entry never holds zero.
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Cantidad = TextoNumerico(FilaGridView.Cells(dlgUbicar.cCantidad.Index).Value, "0", -1, False)
                            ' The lock flag is read through ExtraeCampo with False as the fallback
                            ' argument.
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Bloqueo = ExtraeCampo(FilaGridView.Cells(dlgUbicar.cBloqueo.Index).Value, False, "dd/MM/yy")

                        End If
                    Next
                Else

                    ' Confirming an empty grid clears the caller's locations.
                    Ubicaciones = Nothing

                End If
            End If
            ' Runs after both OK and Cancel, so the dialog is released whatever the user chose.
            dlgUbicar.Dispose()

        Else
            Ubicaciones = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Builds the location view for all detail lines. For each line, planned locations
    ''' (dtDetalleUbicacionesPreparar) are matched with prepared locations
    ''' (dtDetalleUbicacionesPreparado) on NConcepto and the four location parts. For example,
    ''' planned A:5 and B:3 with prepared A:2, A:1 and C:4 give rows A (5 planned, 3 prepared), B
    ''' (3, 0) and C (0, 4).
    ''' </summary>
    Public Sub GenerarVistaDetallePreparacionPedidos()

        Dim dvDetalleUbicacionesPreparar As DataView, FilaDetPrep As dsAplicacion.DetallePreparacionPedidosRow
        Dim dvDetalleUbicacionesPreparado As DataView
        Dim CantidadPrevista As Decimal
        Dim FilaUbic As DataRowView, Fila As DataRow
        Dim dtUbicacionesPreparado As DataTable
        Dim dvUbicaciones As DataView


        ' A new table replaces the previous view on each call, so rows never accumulate across
        ' calls.
        dtVistaDetallePreparacionUbicaciones = New dsAplicacion.VistaDetallePreparacionPedidosUbicDataTable

        dvDetalleUbicacionesPreparar = New DataView(dtDetalleUbicacionesPreparar)

        dvDetalleUbicacionesPreparado = New DataView(dtDetalleUbicacionesPreparado)

        ' Each detail line is handled on its own. A line with neither planned nor prepared
        ' locations adds no rows to the view.
        For Each FilaDetPrep In dtDetallePreparacion
            dvDetalleUbicacionesPreparar.RowFilter = "NConcepto='" & FilaDetPrep.NConcepto.ToString & "'"
            dvDetalleUbicacionesPreparado.RowFilter = "NConcepto='" & FilaDetPrep.NConcepto.ToString & "'"
            ' Prepared rows are copied into a working table because matched rows get deleted from
            ' it. The copy keeps dtDetalleUbicacionesPreparado itself intact.
            dtUbicacionesPreparado = dvDetalleUbicacionesPreparado.ToTable
            dvUbicaciones = New DataView(dtUbicacionesPreparado)
            If dvDetalleUbicacionesPreparar.Count > 0 Then
                For Each FilaUbic In dvDetalleUbicacionesPreparar
                    ' Narrows the working copy to the prepared rows at the same warehouse, aisle,
                    ' row and height as this planned location.
                    dvUbicaciones.RowFilter = " NAlmacen='" & FilaUbic.Item("NAlmacen") & "'" & _
                                              " AND NPasillo='" & FilaUbic.Item("NPasillo") & "'" & _
                                              " AND Hilera='" & FilaUbic.Item("Hilera") & "'" & _
                                              " AND Altura='" & FilaUbic.Item("Altura") & "'"
                    If dvUbicaciones.Count > 0 Then


                        ' Several prepared rows at one location are summed, so the view row shows
                        ' the total prepared there.
                        CantidadPrevista = ExtraeCampo(dvUbicaciones.ToTable.Compute("SUM(Cantidad)", ""), 0, "dd/MM/yy")

                        ' Each Delete drops the row from the filtered view, so index 0 always
                        ' points at the next matching row until none remain.
                        While dvUbicaciones.Count > 0
                            dvUbicaciones.Delete(0)
                        End While

                        ' Commits the deletions so the matched rows leave the table's Rows. The
                        ' leftover loop below then sees only unmatched rows and never a row in
                        ' Deleted state, whose fields cannot be read.
                        dtUbicacionesPreparado.AcceptChanges()

                    Else
                        ' A planned location with nothing prepared there shows a prepared quantity
                        ' of 0.
                        CantidadPrevista = 0
                    End If

                    ' One row per planned location: the detail-line fields, then the location's
                    ' key as warehouse-aisle-row-height text, its parts, the planned Cantidad, the
                    ' summed prepared quantity and a final 0.
                    dtVistaDetallePreparacionUbicaciones.AddVistaDetallePreparacionPedidosUbicRow(FilaDetPrep.NConcepto, _
                                                                                             FilaDetPrep.NArticulo, _
                                                                                             FilaDetPrep.Referencia, _
                                                                                             FilaDetPrep.Concepto, _
                                                                                             FilaDetPrep.Talla, _
                                                                                             FilaDetPrep.Color, _
                                                                                             FilaDetPrep.CantidadPreparar, _
                                                                                             FilaDetPrep.CantidadPreparada, _
                                                                                             FilaDetPrep.Precio, _
                                                                                             FilaDetPrep.Importe, _
                                                                                             FilaDetPrep.ImporteConDto1, _
                                                                                             FilaDetPrep.Dto, _
                                                                                             FilaDetPrep.Dto2, _
                                                                                             FilaDetPrep.NTipoIva, _
                                                                                             FilaDetPrep.NombreTipoIva, _
                                                                                             FilaDetPrep.CodBarras, _
                                                                                             FilaDetPrep.CodBarras2, _
                                                                                             FilaDetPrep.ReferenciaCliente, _
                                                                                             FilaDetPrep.CodBarrasCliente, _
                                                                                             FilaDetPrep.ReferenciaProveedor, _
                                                                                             FilaDetPrep.CodBarrasProveedor, _
                                                                                             FilaDetPrep.NMedida, _
                                                                                             FilaDetPrep.CantidadMedida, _
                                                                                             FilaDetPrep.PorcentajeComision, _
                                                                                             FilaDetPrep.ValorComision, _
                                                                                             FilaDetPrep.NPedido, _
                                                                                             FilaDetPrep.NCliente, _
                                                                                             FilaDetPrep.NombreCliente, _
                                                                                             FilaDetPrep.FechaPedido, _
                                                                                             FilaUbic.Item("Indice"), _
                                                                                             FilaUbic.Item("NAlmacen") & "-" & FilaUbic.Item("NPasillo") & "-" & FilaUbic.Item("Hilera") & "-" & FilaUbic.Item("Altura"), _
                                                                                             FilaUbic.Item("NAlmacen"), _
                                                                                             FilaUbic.Item("NombreAlmacen"), _
                                                                                             FilaUbic.Item("NPasillo"), _
                                                                                             FilaUbic.Item("Hilera"), _
                                                                                             FilaUbic.Item("Altura"), _
                                                                                             FilaUbic.Item("Bloqueo"), _
                                                                                             FilaUbic.Item("Cantidad"), _
                                                                                             CantidadPrevista, _
                                                                                             0, _
                                                                                             FilaDetPrep.ObservacionesPedido, _
                                                                                             FilaDetPrep.FechaEntregaPedido, _
                                                                                             FilaDetPrep.NMotivoDevolucion, _
                                                                                             FilaDetPrep.ReferenciaMotivoDevolucion, _
                                                                                             FilaDetPrep.NombreMotivoDevolucion)

                Next
            End If

            ' Whatever remains was prepared at locations that were never planned for this line.
            If dtUbicacionesPreparado.Rows.Count > 0 Then
                For Each Fila In dtUbicacionesPreparado.Rows

                    ' Each leftover row is added on its own, with the planned quantity 0 and its
                    ' own Cantidad as prepared. Two leftover rows at the same location give two
                    ' view rows, not a sum.
                    dtVistaDetallePreparacionUbicaciones.AddVistaDetallePreparacionPedidosUbicRow(FilaDetPrep.NConcepto, _
                                                                                             FilaDetPrep.NArticulo, _
                                                                                             FilaDetPrep.Referencia, _
                                                                                             FilaDetPrep.Concepto, _
                                                                                             FilaDetPrep.Talla, _
                                                                                             FilaDetPrep.Color, _
                                                                                             FilaDetPrep.CantidadPreparar, _
                                                                                             FilaDetPrep.CantidadPreparada, _
                                                                                             FilaDetPrep.Precio, _
                                                                                             FilaDetPrep.Importe, _
                                                                                             FilaDetPrep.ImporteConDto1, _
                                                                                             FilaDetPrep.Dto, _
                                                                                             FilaDetPrep.Dto2, _
                                                                                             FilaDetPrep.NTipoIva, _
                                                                                             FilaDetPrep.NombreTipoIva, _
                                                                                             FilaDetPrep.CodBarras, _
                                                                                             FilaDetPrep.CodBarras2, _
                                                                                             FilaDetPrep.ReferenciaCliente, _
                                                                                             FilaDetPrep.CodBarrasCliente, _
                                                                                             FilaDetPrep.ReferenciaProveedor, _
                                                                                             FilaDetPrep.CodBarrasProveedor, _
                                                                                             FilaDetPrep.NMedida, _
                                                                                             FilaDetPrep.CantidadMedida, _
                                                                                             FilaDetPrep.PorcentajeComision, _
                                                                                             FilaDetPrep.ValorComision, _
                                                                                             FilaDetPrep.NPedido, _
                                                                                             FilaDetPrep.NCliente, _
                                                                                             FilaDetPrep.NombreCliente, _
                                                                                             FilaDetPrep.FechaPedido, _
                                                                                             Fila.Item("Indice"), _
                                                                                             Fila.Item("NAlmacen") & "-" & Fila.Item("NPasillo") & "-" & Fila.Item("Hilera") & "-" & Fila.Item("Altura"), _
                                                                                             Fila.Item("NAlmacen"), _
                                                                                             Fila.Item("NombreAlmacen"), _
                                                                                             Fila.Item("NPasillo"), _
                                                                                             Fila.Item("Hilera"), _
                                                                                             Fila.Item("Altura"), _
                                                                                             Fila.Item("Bloqueo"), _
                                                                                             0, _
                                                                                             Fila.Item("Cantidad"), _
                                                                                             0, _
                                                                                             FilaDetPrep.ObservacionesPedido, _
                                                                                             FilaDetPrep.FechaEntregaPedido, _
                                                                                             FilaDetPrep.NMotivoDevolucion, _
                                                                                             FilaDetPrep.ReferenciaMotivoDevolucion, _
                                                                                             FilaDetPrep.NombreMotivoDevolucion)

                Next
            End If

        Next

        ' The finished view is passed on as a copy, so the call receives a separate table rather
        ' than dtVistaDetallePreparacionUbicaciones itself.
        OrdenarVistaDetallePreparacionPedidos(dtVistaDetallePreparacionUbicaciones.Copy)

    End Sub

End Class
