' Spreads the quantity of one outgoing delivery-note line over warehouse locations (warehouse,
' aisle, row, level) and returns the result in the ByRef array Ubicaciones. If the array already
' belongs to the same article, size, colour, lot and measure, it is kept and only rebalanced when
' its total differs from the line quantity. Otherwise it is rebuilt from
' CargarUbicacionesStockDisponible in the configured outgoing order. When no stock rows exist, a
' default location is used. When editing an existing note, the stock that note already takes from
' each location is added back as available before any allocation.
Imports GestionComercial.ModuloComun
Imports GestionComercial.clsDatosArticulo

Partial Public Class clsAlbaranSalida


    ''' <summary>
    ''' Ubicaciones is both input and output and may come back as Nothing. Fila is only read here.
    ''' Pass NAlbaranModificando only when re-saving an existing note, so its own location
    ''' quantities count as available.
    ''' </summary>
    Public Shared Sub ComprobarUbicacionesFilaDetalleAlbaran(ByRef Fila As dsAplicacion.DetalleAlbaranSalidaRow, ByRef Ubicaciones() As strUbicacionStock, Optional ByVal NAlbaranModificando As String = "")

        ' The line's unit count, which the location entries must add up to. Stock figures are
        ' divided by CantidadMedida, the per-unit measure, to turn them into these units.
        Dim CantidadSinMedida As Decimal = ModuloComun.ExtraeCampo(Fila.Cantidad, 0)
        Dim CantidadMedidaModificada As Decimal = ModuloComun.ExtraeCampo(Fila.CantidadMedida, 1)
        Dim NArticulo As String = Fila.NArticulo

        ' Both operands of And are always evaluated. A line without a valid measure, or with zero
        ' quantity, gets no locations at all (see the final Else).
        If ExisteMedida(NArticulo, Fila.Talla, Fila.Color, Fila.NMedida) And CantidadSinMedida <> 0 Then

            Dim Mal As Boolean = False

            If Not Ubicaciones Is Nothing Then
                If Ubicaciones.GetLength(0) > 0 Then

                    ' Only the first entry is compared with the line. A mismatch means the array
                    ' was built for another article or variant, so it is discarded and rebuilt
                    ' below.
                    If Ubicaciones(0).NArticulo = NArticulo And Ubicaciones(0).Talla = Fila.Talla And Ubicaciones(0).Color = Fila.Color And Ubicaciones(0).NLote = Fila.NLote And Ubicaciones(0).NMedida = Fila.NMedida Then

                        Dim CantidadSeleccionada As Decimal = 0

                        For i As Integer = 0 To Ubicaciones.GetLength(0) - 1
                            CantidadSeleccionada += Ubicaciones(i).Cantidad
                        Next

                        ' Mal is already False here; each failed check on the way in sets it to
                        ' True instead, which sends control to the rebuild at the end.
                        Mal = False

                        ' When the entries already add up to the line quantity, they are left
                        ' untouched.
                        If CantidadSeleccionada <> CantidadSinMedida Then

                            ' CantidadResto counts the units still to be placed. Each branch below
                            ' lowers it as it assigns quantities to entries.
                            Dim CantidadResto As Decimal = CantidadSinMedida
                            ' Stock rows for this article, size, colour and lot, ordered by
                            ' TiposOrdenUbicaciones.ConfigSalidasAlmacen. Locations are used in
                            ' that order.
                            Dim Tb As DataTable = CargarUbicacionesStockDisponible(Fila.NArticulo, Fila.Talla, Fila.Color, Fila.NLote, , TiposOrdenUbicaciones.ConfigSalidasAlmacen, False, , True)

                            If Tb.Rows.Count > 0 Then

                                ' When no note is being edited, the table stays empty with no
                                ' columns, so dvModificacion.Count is 0 below and the note's own
                                ' quantities add nothing.
                                Dim TbModificacion As New DataTable

                                If NAlbaranModificando <> "" Then
                                    ' Totals, per article, variant, lot, measure and location,
                                    ' what the note being edited already takes. Quotes in the note
                                    ' number are doubled.
                                    ConsultaSQL("Select DetalleAlbaran.NArticulo,DetalleAlbaran.Color,DetalleAlbaran.Talla,DetalleAlbaran.NLote," &
                                                  "DetalleAlbaran.NMedida,DetalleAlbaran.CantidadMedida,DetalleAlbaranUbicaciones.NAlmacen," &
                                                  "DetalleAlbaranUbicaciones.NPasillo,DetalleAlbaranUbicaciones.Hilera,DetalleAlbaranUbicaciones.Altura," &
                                                  "SUM(DetalleAlbaranUbicaciones.Cantidad) AS Cantidad From DetalleAlbaran INNER JOIN  " &
                                                  "DetalleAlbaranUbicaciones ON DetalleAlbaran.NAlbaran = DetalleAlbaranUbicaciones.NAlbaran AND " &
                                                  "DetalleAlbaran.NConcepto = DetalleAlbaranUbicaciones.NConcepto INNER JOIN Articulos ON " &
                                                  "DetalleAlbaran.NArticulo=Articulos.NArticulo " &
                                                  "WHERE DetalleAlbaran.NAlbaran='" & NAlbaranModificando.Replace("'", "''") & "' " &
                                                  "GROUP BY DetalleAlbaran.NArticulo,DetalleAlbaran.Color,DetalleAlbaran.Talla,DetalleAlbaran.NLote," &
                                                  "DetalleAlbaran.NMedida,DetalleAlbaran.CantidadMedida,DetalleAlbaranUbicaciones.NAlmacen," &
                                                  "DetalleAlbaranUbicaciones.NPasillo,DetalleAlbaranUbicaciones.Hilera,DetalleAlbaranUbicaciones.Altura", TbModificacion)
                                End If

                                Dim dvModificacion As New DataView(TbModificacion)
                                Dim dvUbica As New DataView(Tb)

                                ' Reassigns every existing entry in array order. It fills each one
                                ' up to what its location can supply until CantidadResto runs out;
                                ' later entries then get 0.
                                For i As Integer = 0 To Ubicaciones.GetLength(0) - 1

                                    Dim Cantidad As Decimal

                                    If CantidadResto = 0 Then
                                        Ubicaciones(i).Cantidad = 0
                                    Else

                                        ' Selects the stock row for this entry's lot and location.
                                        ' The lot and warehouse values have their quotes doubled.
                                        dvUbica.RowFilter = "NLote='" & Replace(Ubicaciones(i).NLote, "'", "''") & "' AND NAlmacen='" & Replace(Ubicaciones(i).NAlmacen, "'", "''") & "' AND NPasillo='" & Ubicaciones(i).Pasillo & "' AND Hilera='" & Ubicaciones(i).Hilera & "' AND Altura='" & Ubicaciones(i).Altura & "'"

                                        If NAlbaranModificando <> "" Then
                                            dvModificacion.RowFilter = "NArticulo='" & Replace(Ubicaciones(i).NArticulo, "'", "''") & "' AND Talla='" & Replace(Ubicaciones(i).Talla, "'", "''") & "' AND Color='" & Replace(Ubicaciones(i).Color, "'", "''") & "' AND NLote='" & Replace(Ubicaciones(i).NLote, "'", "''") & "' AND NAlmacen='" & Replace(Ubicaciones(i).NAlmacen, "'", "''") & "' AND NPasillo='" & Ubicaciones(i).Pasillo & "' AND Hilera='" & Ubicaciones(i).Hilera & "' AND Altura='" & Ubicaciones(i).Altura & "'"
                                        End If

                                        ' An entry keeps a quantity only if its location has a
                                        ' stock row or a quantity on the edited note, and the
                                        ' measure is non-zero. This also prevents dividing by
                                        ' zero.
                                        If (dvUbica.Count > 0 Or dvModificacion.Count > 0) And CantidadMedidaModificada <> 0 Then

                                            If dvUbica.Count > 0 Then
                                                Cantidad = CDec(ModuloComun.ExtraeCampo(dvUbica(0)("Cantidad"), 0)) / CantidadMedidaModificada
                                            Else
                                                Cantidad = 0
                                            End If

                                            If dvModificacion.Count > 0 And CantidadMedidaModificada <> 0 Then
                                                For Each Fila1 As DataRowView In dvModificacion
                                                    Cantidad += CDec(ModuloComun.ExtraeCampo(Fila1("Cantidad"), 0)) * CDec(ModuloComun.ExtraeCampo(Fila1("CantidadMedida"), 1)) / CantidadMedidaModificada
                                                Next
                                            End If

                                            ' The entry is capped at what is still to place. A
                                            ' zero or negative figure (stock at or below zero)
                                            ' makes the entry absorb the whole remainder instead.
                                            If Cantidad > CantidadResto Then
                                                Ubicaciones(i).Cantidad = CantidadResto
                                                CantidadResto = 0
                                            Else
                                                If Cantidad > 0 Then
                                                    CantidadResto -= Cantidad
                                                    Ubicaciones(i).Cantidad = Cantidad
                                                Else
                                                    Ubicaciones(i).Cantidad = CantidadResto
                                                    CantidadResto = 0
                                                End If
                                            End If
                                        Else
                                            Ubicaciones(i).Cantidad = 0
                                        End If
                                    End If
                                Next

                                Do While Ubicaciones(Ubicaciones.GetLength(0) - 1).Cantidad = 0 And Ubicaciones.GetLength(0) > 1
                                    ReDim Preserve Ubicaciones(Ubicaciones.GetLength(0) - 2)
                                Loop

                                ' The existing locations could not cover the line, so new ones are
                                ' added from stock rows with positive quantity, in the order of
                                ' Tb.
                                If CantidadResto <> 0 Then

                                    dvUbica.RowFilter = "Cantidad > 0"

                                    If dvUbica.Count > 0 Then

                                        Dim Agregado As Boolean

                                        For Each FilaU As DataRowView In dvUbica

                                            Agregado = False

                                            ' Skips stock rows whose warehouse, aisle, row and
                                            ' level already appear in the array. The lot is not
                                            ' compared because Tb is already filtered by the
                                            ' line's lot.
                                            For i As Integer = 0 To Ubicaciones.GetLength(0) - 1
                                                If ExtraeCampo(FilaU("NAlmacen"), , "dd/MM/yy") = Ubicaciones(i).NAlmacen And
                                                   ExtraeCampo(FilaU("NPasillo"), , "dd/MM/yy") = Ubicaciones(i).Pasillo And
                                                   ExtraeCampo(FilaU("Hilera"), , "dd/MM/yy") = Ubicaciones(i).Hilera And
                                                   ExtraeCampo(FilaU("Altura"), , "dd/MM/yy") = Ubicaciones(i).Altura Then

                                                    Agregado = True
                                                    Exit For

                                                End If
                                            Next

                                            If Not Agregado Then

                                                Dim CantidadDisponible As Decimal

                                                If CantidadMedidaModificada <> 0 Then
                                                    CantidadDisponible = CDec(ExtraeCampo(FilaU("Cantidad"), 0, "dd/MM/yy")) / CantidadMedidaModificada

                                                    If NAlbaranModificando <> "" Then
                                                        ' The filter uses the line's own article and variant
                                                        ' with the stock row's location, because the entry
                                                        ' about to be added belongs to this line.
                                                        dvModificacion.RowFilter = "NArticulo='" & Replace(Fila.NArticulo, "'", "''") & "' AND Talla='" & Replace(Fila.Talla, "'", "''") & "' AND Color='" & Replace(Fila.Color, "'", "''") & "' AND NLote='" & Replace(Fila.NLote, "'", "''") & "' AND NAlmacen='" & Replace(ExtraeCampo(FilaU("NAlmacen"), , "dd/MM/yy"), "'", "''") & "' AND NPasillo='" & ExtraeCampo(FilaU("NPasillo"), 1, "dd/MM/yy") & "' AND Hilera='" & ExtraeCampo(FilaU("Hilera"), 1, "dd/MM/yy") & "' AND Altura='" & ExtraeCampo(FilaU("Altura"), 1, "dd/MM/yy") & "'"

                                                        If dvModificacion.Count > 0 And CantidadMedidaModificada <> 0 Then
                                                            For Each Fila1 As DataRowView In dvModificacion
                                                                CantidadDisponible += CDec(ModuloComun.ExtraeCampo(Fila1("Cantidad"), 0)) * CDec(ModuloComun.ExtraeCampo(Fila1("CantidadMedida"), 1)) / CantidadMedidaModificada
                                                            Next
                                                        End If
                                                    End If

                                                End If

                                                ' With a zero measure no entry is added, since
                                                ' CantidadDisponible could not be computed.
                                                If CantidadMedidaModificada <> 0 Then

                                                    ' ReDim Preserve to the old length as upper bound
                                                    ' grows the array by one element and keeps the
                                                    ' existing entries.
                                                    ReDim Preserve Ubicaciones(Ubicaciones.GetLength(0))

                                                    With Ubicaciones(Ubicaciones.GetLength(0) - 1)
                                                        .NArticulo = Fila.NArticulo
                                                        .Talla = Fila.Talla
                                                        .Color = Fila.Color
                                                        .NLote = Fila.NLote
                                                        .NMedida = Fila.NMedida
                                                        .CantidadMedida = Fila.CantidadMedida
                                                        .NAlmacen = ExtraeCampo(FilaU("NAlmacen"), , "dd/MM/yy")
                                                        .NomAlmacen = ExtraeCampo(FilaU("NomAlmacen"), , "dd/MM/yy")
                                                        .Pasillo = ExtraeCampo(FilaU("NPasillo"), 1, "dd/MM/yy")
                                                        .Hilera = ExtraeCampo(FilaU("Hilera"), 1, "dd/MM/yy")
                                                        .Altura = ExtraeCampo(FilaU("Altura"), 1, "dd/MM/yy")
                                                        .Bloqueo = ExtraeCampo(FilaU("BloqueoSalidas"), False, "dd/MM/yy")

                                                        ' Same capping as above: a negative figure, or one
                                                        ' larger than the remainder, makes the new entry
                                                        ' take exactly what is left.
                                                        If CantidadDisponible > CantidadResto Or CantidadDisponible < 0 Then
                                                            .Cantidad = CantidadResto
                                                            CantidadResto = 0
                                                        Else
                                                            CantidadResto -= CantidadDisponible
                                                            .Cantidad = CantidadDisponible
                                                        End If

                                                    End With
                                                End If
                                            End If

                                            ' Stops scanning stock rows as soon as the line is
                                            ' fully placed.
                                            If CantidadResto = 0 Then Exit For
                                        Next
                                    End If
                                End If

                                ' Any shortfall that stock could not cover is added to the first
                                ' entry, so the entries still add up to the line quantity.
                                If Not CantidadResto = 0 Then
                                    Ubicaciones(0).Cantidad += CantidadResto
                                End If


                            Else
                                ' Runs when no stock rows exist: the difference between the line
                                ' quantity and the current total is absorbed from the front.
                                ' Example: entries [6,4] with a line quantity of 2 give a
                                ' difference of −8. At i=0, 6−8 is not positive, so entry 0
                                ' becomes 2. At i=1, 4+(0−10) is negative, so entry 1 becomes 0.
                                ' The trim then leaves [2].
                                For i As Integer = 0 To Ubicaciones.GetLength(0) - 1
                                    If Ubicaciones(i).Cantidad + (CantidadResto - CantidadSeleccionada) > 0 Or Ubicaciones.GetLength(0) <= 1 Then

                                        ' The new value is always based on the first entry. With
                                        ' entries [6,4] and a line quantity of 7, entry 0 becomes
                                        ' 6−3=3, giving a total of 7.
                                        Ubicaciones(i).Cantidad = Ubicaciones(0).Cantidad + (CantidadResto - CantidadSeleccionada)
                                        CantidadResto = 0

                                        Exit For
                                    Else
                                        Ubicaciones(i).Cantidad = CantidadResto
                                        CantidadResto = 0
                                    End If
                                Next
                                ' Same trim as above: trailing zeros are removed, but one entry is
                                ' always left.
                                Do While Ubicaciones(Ubicaciones.GetLength(0) - 1).Cantidad = 0 And Ubicaciones.GetLength(0) > 1
                                    ReDim Preserve Ubicaciones(Ubicaciones.GetLength(0) - 2)
                                Loop
                            End If

                        End If
                    Else
                        ' The array belongs to a different article, variant, lot or measure.
                        Mal = True
                    End If
                Else
                    ' The array exists but is empty.
                    Mal = True
                End If
            Else
                ' No array was passed.
                Mal = True
            End If

            If Mal Then

                ' Rebuild from scratch: the old array is thrown away and the line quantity is
                ' handed out over the stock rows in configured order.
                Ubicaciones = Nothing
                Dim Tb As DataTable = CargarUbicacionesStockDisponible(NArticulo, Fila.Talla, Fila.Color, Fila.NLote, , TiposOrdenUbicaciones.ConfigSalidasAlmacen, False, , True)

                ' Without stock rows, or with a zero measure, no per-location split is possible,
                ' so the default-location branch below is used.
                If Tb.Rows.Count > 0 And CantidadMedidaModificada <> 0 Then
                    Dim TbModificacion As New DataTable
                    Dim NumMedMod As Decimal = 0

                    If NAlbaranModificando <> "" Then
                        ' Same query as in the rebalancing branch: what the edited note already
                        ' takes per location.
                        ConsultaSQL("Select DetalleAlbaran.NArticulo,DetalleAlbaran.Color,DetalleAlbaran.Talla,DetalleAlbaran.NLote," &
                                      "DetalleAlbaran.NMedida,DetalleAlbaran.CantidadMedida,DetalleAlbaranUbicaciones.NAlmacen," &
                                      "DetalleAlbaranUbicaciones.NPasillo,DetalleAlbaranUbicaciones.Hilera,DetalleAlbaranUbicaciones.Altura," &
                                      "SUM(DetalleAlbaranUbicaciones.Cantidad) AS Cantidad From DetalleAlbaran INNER JOIN  " &
                                      "DetalleAlbaranUbicaciones ON DetalleAlbaran.NAlbaran = DetalleAlbaranUbicaciones.NAlbaran AND " &
                                      "DetalleAlbaran.NConcepto = DetalleAlbaranUbicaciones.NConcepto INNER JOIN Articulos ON " &
                                      "DetalleAlbaran.NArticulo=Articulos.NArticulo " &
                                      "WHERE DetalleAlbaran.NAlbaran='" & NAlbaranModificando.Replace("'", "''") & "' " &
                                      "GROUP BY DetalleAlbaran.NArticulo,DetalleAlbaran.Color,DetalleAlbaran.Talla,DetalleAlbaran.NLote," &
                                      "DetalleAlbaran.NMedida,DetalleAlbaran.CantidadMedida,DetalleAlbaranUbicaciones.NAlmacen," &
                                      "DetalleAlbaranUbicaciones.NPasillo,DetalleAlbaranUbicaciones.Hilera,DetalleAlbaranUbicaciones.Altura", TbModificacion)
                    End If

                    Dim dvModificacion As New DataView(TbModificacion)


                    For Each fwUbica As DataRow In Tb.Rows
                        ' Units available at this stock row: stock divided by the line's measure,
                        ' plus what the edited note already takes there, converted from that note
                        ' line's measure. Example: 4 units recorded with measure 3 and a current
                        ' measure of 2 add 4×3/2 = 6 units.
                        NumMedMod = ExtraeCampo(fwUbica("Cantidad"), 0) / CantidadMedidaModificada

                        If NAlbaranModificando <> "" Then
                            dvModificacion.RowFilter = "NArticulo='" & Replace(Fila.NArticulo, "'", "''") & "' AND Talla='" & Replace(Fila.Talla, "'", "''") & "' AND Color='" & Replace(Fila.Color, "'", "''") & "' AND NLote='" & Replace(Fila.NLote, "'", "''") & "' AND NAlmacen='" & Replace(ExtraeCampo(fwUbica("NAlmacen"), 0), "'", "''") & "' AND NPasillo='" & ExtraeCampo(fwUbica("NPasillo"), 1) & "' AND Hilera='" & ExtraeCampo(fwUbica("Hilera"), 1) & "' AND Altura='" & ExtraeCampo(fwUbica("Altura"), 1) & "'"

                            If dvModificacion.Count > 0 And CantidadMedidaModificada <> 0 Then
                                For Each Fila1 As DataRowView In dvModificacion
                                    NumMedMod += CDec(ModuloComun.ExtraeCampo(Fila1("Cantidad"), 0)) * CDec(ModuloComun.ExtraeCampo(Fila1("CantidadMedida"), 1)) / CantidadMedidaModificada
                                Next
                            End If
                        End If


                        ' Locations with nothing available after the note's own quantities are
                        ' added back are skipped.
                        If NumMedMod > 0 Then

                            If Ubicaciones Is Nothing Then
                                ' The first entry creates a one-element array; each later one
                                ' grows it by one.
                                ReDim Ubicaciones(0)
                            Else
                                ReDim Preserve Ubicaciones(Ubicaciones.GetLength(0))
                            End If

                            With Ubicaciones(Ubicaciones.GetLength(0) - 1)
                                .NArticulo = Fila.NArticulo
                                .Talla = Fila.Talla
                                .Color = Fila.Color
                                .NLote = Fila.NLote
                                .NMedida = Fila.NMedida
                                .CantidadMedida = Fila.CantidadMedida
                                .NAlmacen = ExtraeCampo(fwUbica("NAlmacen"))
                                .NomAlmacen = ExtraeCampo(fwUbica("NomAlmacen"))
                                .Pasillo = ExtraeCampo(fwUbica("NPasillo"), 1)
                                .Hilera = ExtraeCampo(fwUbica("Hilera"), 1)
                                .Altura = ExtraeCampo(fwUbica("Altura"), 1)
                                .Bloqueo = ExtraeCampo(fwUbica("BloqueoSalidas"), False)

                                ' CantidadSinMedida is used here as the remainder. A row offering
                                ' more than is left, or a negative amount, takes exactly what is
                                ' left.
                                If NumMedMod > CantidadSinMedida Or NumMedMod < 0 Then
                                    .Cantidad = CantidadSinMedida
                                    CantidadSinMedida = 0
                                Else
                                    CantidadSinMedida -= NumMedMod
                                    .Cantidad = NumMedMod
                                End If

                            End With

                        End If

                        ' Once the line is fully placed, the remaining stock rows are not visited.
                        If CantidadSinMedida = 0 Then Exit For
                    Next

                    ' Not enough stock. If no entry was created (no row had a positive amount),
                    ' one entry is made at the first stock row with the full quantity. Otherwise
                    ' the shortfall goes to the first entry.
                    If CantidadSinMedida <> 0 Then
                        If Ubicaciones Is Nothing Then
                            ReDim Ubicaciones(0)
                            Ubicaciones(0).NArticulo = Fila.NArticulo
                            Ubicaciones(0).Talla = Fila.Talla
                            Ubicaciones(0).Color = Fila.Color
                            Ubicaciones(0).NLote = Fila.NLote
                            Ubicaciones(0).NMedida = Fila.NMedida
                            Ubicaciones(0).CantidadMedida = Fila.CantidadMedida
                            Ubicaciones(0).NAlmacen = ExtraeCampo(Tb.Rows(0)("NAlmacen"), , "dd/MM/yy")
                            Ubicaciones(0).NomAlmacen = ExtraeCampo(Tb.Rows(0)("NomAlmacen"), , "dd/MM/yy")
                            Ubicaciones(0).Pasillo = ExtraeCampo(Tb.Rows(0)("NPasillo"), 1, "dd/MM/yy")
                            Ubicaciones(0).Hilera = ExtraeCampo(Tb.Rows(0)("Hilera"), 1, "dd/MM/yy")
                            Ubicaciones(0).Altura = ExtraeCampo(Tb.Rows(0)("Altura"), 1, "dd/MM/yy")
                            Ubicaciones(0).Cantidad = CantidadSinMedida
                            Ubicaciones(0).Bloqueo = ExtraeCampo(Tb.Rows(0)("BloqueoSalidas"), False, "dd/MM/yy")
                        Else
                            Ubicaciones(0).Cantidad += CantidadSinMedida
                        End If
                    End If
                Else
                    ' No stock rows or zero measure. With moduloAlmacen set, the line gets no
                    ' locations; otherwise it is placed on a single default location.
                    If ModuloComun.moduloAlmacen Then
                        Ubicaciones = Nothing
                    Else

                        Dim TbAlmacen As New DataTable

                        ' Picks the first active level, preferring warehouses whose Defecto is '1'
                        ' or null, then ordering by warehouse, aisle, row and level.
                        ConsultaSQL("SELECT TOP 1 Alturas.NAlmacen,Almacenes.Nombre as NomAlmacen,Alturas.NPasillo,Alturas.Hilera,Alturas.Altura," &
                                      "Alturas.BloqueoSalidas FROM Alturas INNER JOIN Almacenes ON Alturas.NAlmacen=Almacenes.NAlmacen " &
                                      "WHERE Alturas.Activo='1' ORDER BY ISNULL(Almacenes.Defecto,'1') DESC,Alturas.NAlmacen,Alturas.NPasillo,Alturas.Hilera,Alturas.Altura", TbAlmacen)

                        ' The whole line quantity goes to that one location. If no active level
                        ' exists, the line gets no locations.
                        If TbAlmacen.Rows.Count > 0 Then
                            Ubicaciones = New strUbicacionStock(0) {}
                            Ubicaciones(0).NArticulo = Fila.NArticulo
                            Ubicaciones(0).Talla = Fila.Talla
                            Ubicaciones(0).Color = Fila.Color
                            Ubicaciones(0).NLote = Fila.NLote
                            Ubicaciones(0).NMedida = Fila.NMedida
                            Ubicaciones(0).CantidadMedida = Fila.CantidadMedida
                            Ubicaciones(0).NAlmacen = ExtraeCampo(TbAlmacen.Rows(0)("NAlmacen"), , "dd/MM/yy")
                            Ubicaciones(0).NomAlmacen = ExtraeCampo(TbAlmacen.Rows(0)("NomAlmacen"), , "dd/MM/yy")
                            Ubicaciones(0).Pasillo = ExtraeCampo(TbAlmacen.Rows(0)("NPasillo"), 1, "dd/MM/yy")
                            Ubicaciones(0).Hilera = ExtraeCampo(TbAlmacen.Rows(0)("Hilera"), 1, "dd/MM/yy")
                            Ubicaciones(0).Altura = ExtraeCampo(TbAlmacen.Rows(0)("Altura"), 1, "dd/MM/yy")
                            Ubicaciones(0).Cantidad = CantidadSinMedida
                            Ubicaciones(0).Bloqueo = ExtraeCampo(TbAlmacen.Rows(0)("BloqueoSalidas"), False, "dd/MM/yy")
                        Else
                            Ubicaciones = Nothing
                        End If
                    End If


                End If
            End If
        Else
            ' No matching measure, or a zero quantity: any previous array is cleared.
            Ubicaciones = Nothing
        End If

    End Sub


End Class
