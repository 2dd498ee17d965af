' Works out which warehouse locations a preparation detail line should draw its quantity from, and
' writes the result back through the by-reference location array. When the array already belongs
' to the same article, size, colour and measure, the code keeps it and only rebalances it whenever
' its total no longer equals the line quantity. In every other case it rebuilds the array from
' scratch. Locations come from the available-stock table in the configured outbound order, and
' stock is divided by the line's measure quantity to turn it into measure units. If no stock rows
' come back, a single default location may be used instead.
Partial Public Class clsPreparacionPedidos

    Public Shared Sub ComprobarUbicacionesFilaDetallePreparacion(ByRef Fila As dsAplicacion.DetallePreparacionPedidosRow, ByRef Ubicaciones() As clsAlbaranSalida.strUbicacionStock, ByVal TipoCantidad As TiposCantidad)
        ' Picks the target quantity from either the to-prepare or the already-prepared column,
        ' depending on which figure the caller is checking. Everything below is measured in the
        ' same units as this value.
        Dim Cantidad As Decimal = IIf(TipoCantidad = TiposCantidad.Preparar, Fila.CantidadPreparar, Fila.CantidadPreparada)
        ' Divisor that turns raw location stock into measure units. Every stock-based branch below
        ' is skipped when it is zero.
        Dim CantidadMedida As Decimal = ExtraeCampo(Fila.CantidadMedida, 1)
        Dim NArticulo As String = Fila.NArticulo

        ' When the measure does not exist or the target is zero, no locations are produced and the
        ' array is set to Nothing at the end.
        If clsDatosArticulo.ExisteMedida(NArticulo, Fila.Talla, Fila.Color, Fila.NMedida) And Cantidad <> 0 Then


            Dim CargarTodasUbicaciones As Boolean = False
            If Not Ubicaciones Is Nothing Then
                If Ubicaciones.GetLength(0) > 0 Then
                    ' Only the first element is compared. A matching key is taken to mean that the
                    ' whole array was built for this same article, size, colour and measure.
                    If Ubicaciones(0).NArticulo = NArticulo And Ubicaciones(0).Talla = Fila.Talla And Ubicaciones(0).Color = Fila.Color And Ubicaciones(0).NMedida = Fila.NMedida Then
                        Dim Acumulado As Decimal = 0
                        For w As Integer = 0 To Ubicaciones.GetLength(0) - 1
                            Acumulado += Ubicaciones(w).Cantidad
                        Next
                        CargarTodasUbicaciones = False
                        ' When the existing entries already add up to the target, the array is
                        ' left exactly as it is, without checking it against current stock.
                        If Acumulado <> Cantidad Then
                            Dim CantidadAsignar As Decimal = Cantidad
                            ' Stock is loaded per article, size and colour, not per measure, in
                            ' the configured outbound order. It is therefore divided by
                            ' CantidadMedida before being compared with the target.
                            Dim TD As DataTable = clsDatosArticulo.CargarUbicacionesStockDisponible(Fila.NArticulo, Fila.Talla, Fila.Color, , , clsDatosArticulo.TiposOrdenUbicaciones.ConfigSalidasAlmacen)
                            If TD.Rows.Count > 0 Then
                                Dim DV As New DataView(TD)
                                ' First pass over the existing entries. Each entry keeps as much
                                ' of the remaining target as its location can still supply, and
                                ' once the target is used up every later entry is set to zero.
                                For w As Integer = 0 To Ubicaciones.GetLength(0) - 1
                                    If CantidadAsignar = 0 Then
                                        Ubicaciones(w).Cantidad = 0
                                    Else
                                        ' Finds the existing entry's location in the stock table
                                        ' by warehouse, aisle, row and height, all compared as
                                        ' quoted text.
                                        DV.RowFilter = "NAlmacen='" & Ubicaciones(w).NAlmacen & "' AND NPasillo='" & Ubicaciones(w).Pasillo & "' AND Hilera='" & Ubicaciones(w).Hilera & "' AND Altura='" & Ubicaciones(w).Altura & "'"
                                        ' When the location no longer appears in the stock table,
                                        ' or the divisor is zero, the entry is emptied so that
                                        ' later steps can drop or refill it.
                                        If DV.Count > 0 And CantidadMedida <> 0 Then
                                            Dim StockFila As Decimal = CDec(ExtraeCampo(DV(0)("Cantidad"), 0)) / CantidadMedida
                                            ' Example: with 6 units still to assign and a location
                                            ' holding 20 raw units with a divisor of 2, the
                                            ' location supplies 10 units. That is more than 6, so
                                            ' the entry gets 6 and nothing remains.
                                            If StockFila > CantidadAsignar Then
                                                Ubicaciones(w).Cantidad = CantidadAsignar
                                                CantidadAsignar = 0
                                            Else
                                                If StockFila > 0 Then
                                                    CantidadAsignar -= StockFila
                                                    Ubicaciones(w).Cantidad = StockFila
                                                Else
                                                    ' A location that is still listed but shows no
                                                    ' positive stock absorbs the whole remainder. This
                                                    ' can over-assign that location.
                                                    Ubicaciones(w).Cantidad = CantidadAsignar
                                                    CantidadAsignar = 0
                                                End If
                                            End If
                                        Else
                                            Ubicaciones(w).Cantidad = 0
                                        End If
                                    End If
                                Next
                                ' Removes zero entries from the end only, always keeping at least
                                ' one element. Zero entries in the middle of the array stay where
                                ' they are.
                                Do While Ubicaciones(Ubicaciones.GetLength(0) - 1).Cantidad = 0 And Ubicaciones.GetLength(0) > 1
                                    ReDim Preserve Ubicaciones(Ubicaciones.GetLength(0) - 2)
                                Loop
                                ' Second pass, run only while part of the target is still
                                ' unassigned. It appends entries for positive-stock locations that
                                ' are not in the array yet.
                                If CantidadAsignar <> 0 Then
                                    DV.RowFilter = "Cantidad > 0"
                                    If DV.Count > 0 Then
                                        Dim ReposicionCargada As Boolean = False
                                        ' Walks the filtered view in its configured order and
                                        ' stops as soon as the remainder reaches zero.
                                        For Each DRWV As DataRowView In DV
                                            If CantidadAsignar = 0 Then
                                                Exit For
                                            End If
                                            ReposicionCargada = False
                                            For w As Integer = 0 To Ubicaciones.GetLength(0) - 1
                                                ' Same location match as in the first pass, but made
                                                ' field by field against the array. This keeps a
                                                ' location already in the array from being added
                                                ' twice.
                                                If ExtraeCampo(DRWV("NAlmacen"), "", "dd/MM/yy") = Ubicaciones(w).NAlmacen And ExtraeCampo(DRWV("NPasillo"), "", "dd/MM/yy") = Ubicaciones(w).Pasillo And ExtraeCampo(DRWV("Hilera"), "", "dd/MM/yy") = Ubicaciones(w).Hilera And ExtraeCampo(DRWV("Altura"), "", "dd/MM/yy") = Ubicaciones(w).Altura Then
                                                    ReposicionCargada = True
                                                    Exit For
                                                End If
                                            Next
                                            If Not ReposicionCargada Then

                                                If CantidadMedida <> 0 Then
                                                    Dim StockFila As Decimal = CDec(ExtraeCampo(DRWV("Cantidad"), 0)) / CantidadMedida
                                                    ' Grows the array by one element. The new entry is
                                                    ' always filled through the last index.
                                                    ReDim Preserve Ubicaciones(Ubicaciones.GetLength(0))
                                                    Ubicaciones(Ubicaciones.GetLength(0) - 1).NArticulo = Fila.NArticulo
                                                    Ubicaciones(Ubicaciones.GetLength(0) - 1).Talla = Fila.Talla
                                                    Ubicaciones(Ubicaciones.GetLength(0) - 1).Color = Fila.Color
                                                    Ubicaciones(Ubicaciones.GetLength(0) - 1).NMedida = Fila.NMedida
                                                    Ubicaciones(Ubicaciones.GetLength(0) - 1).CantidadMedida = Fila.CantidadMedida
                                                    Ubicaciones(Ubicaciones.GetLength(0) - 1).NAlmacen = ExtraeCampo(DRWV("NAlmacen"), "", "dd/MM/yy")
                                                    Ubicaciones(Ubicaciones.GetLength(0) - 1).NomAlmacen = ExtraeCampo(DRWV("NomAlmacen"), "", "dd/MM/yy")
                                                    Ubicaciones(Ubicaciones.GetLength(0) - 1).Pasillo = ExtraeCampo(DRWV("NPasillo"), 1, "dd/MM/yy")
                                                    Ubicaciones(Ubicaciones.GetLength(0) - 1).Hilera = ExtraeCampo(DRWV("Hilera"), 1, "dd/MM/yy")
                                                    Ubicaciones(Ubicaciones.GetLength(0) - 1).Altura = ExtraeCampo(DRWV("Altura"), 1, "dd/MM/yy")
                                                    Ubicaciones(Ubicaciones.GetLength(0) - 1).Bloqueo = ExtraeCampo(DRWV("BloqueoSalidas"), False, "dd/MM/yy")
                                                    ' A new entry takes the whole remainder when its
                                                    ' stock covers it; otherwise it takes all of its
                                                    ' stock and the rest stays pending.
                                                    If StockFila > CantidadAsignar Or StockFila < 0 Then
                                                        Ubicaciones(Ubicaciones.GetLength(0) - 1).Cantidad = CantidadAsignar
                                                        CantidadAsignar = 0
                                                    Else
                                                        CantidadAsignar = CantidadAsignar - StockFila
                                                        Ubicaciones(Ubicaciones.GetLength(0) - 1).Cantidad = StockFila
                                                    End If
                                                End If

                                            End If
                                        Next
                                    End If
                                End If
                                ' Whatever the stock could not cover is added to the first entry,
                                ' so the array total still equals the target.
                                If CantidadAsignar <> 0 Then
                                    Ubicaciones(0).Cantidad += CantidadAsignar
                                End If
                            Else
                                ' No stock rows were returned, so the existing entries are
                                ' adjusted by the difference between the target and their current
                                ' total, without any stock data.
                                For w As Integer = 0 To Ubicaciones.GetLength(0) - 1
                                    If Ubicaciones(w).Cantidad + (CantidadAsignar - Acumulado) > 0 Or Ubicaciones.GetLength(0) <= 1 Then
                                        Ubicaciones(w).Cantidad = Ubicaciones(0).Cantidad + (CantidadAsignar - Acumulado)
                                        CantidadAsignar = 0
                                        Exit For
                                    End If
                                    Ubicaciones(w).Cantidad = CantidadAsignar
                                    CantidadAsignar = 0
                                Next
                                ' Trims trailing zero entries after the adjustment, in the same
                                ' way as the stock-based branch.
                                Do While Ubicaciones(Ubicaciones.GetLength(0) - 1).Cantidad = 0 And Ubicaciones.GetLength(0) > 1
                                    ReDim Preserve Ubicaciones(Ubicaciones.GetLength(0) - 2)
                                Loop
                            End If
                        End If

                    Else
                        CargarTodasUbicaciones = True
                    End If
                Else
                    CargarTodasUbicaciones = True
                End If
            Else
                CargarTodasUbicaciones = True
            End If
            ' Rebuild path, used when the array is missing, empty, or belongs to another article,
            ' size, colour or measure. Any previous content is discarded.
            If CargarTodasUbicaciones Then
                Ubicaciones = Nothing
                Dim TD As DataTable = clsDatosArticulo.CargarUbicacionesStockDisponible(NArticulo, Fila.Talla, Fila.Color, , , clsDatosArticulo.TiposOrdenUbicaciones.ConfigSalidasAlmacen)
                ' With no stock rows, or a zero divisor, control falls to the default-location
                ' branch below.
                If TD.Rows.Count > 0 And CantidadMedida <> 0 Then
                    Dim StockFila As Decimal = 0
                    For Each DRW As DataRow In TD.Rows
                        StockFila = ExtraeCampo(DRW("Cantidad"), 0) / CantidadMedida
                        ' Rows with zero or negative stock are skipped. Each remaining row adds an
                        ' entry until the target has been used up.
                        If StockFila > 0 Then
                            If Ubicaciones Is Nothing Then
                                ReDim Ubicaciones(0)
                            Else
                                ReDim Preserve Ubicaciones(Ubicaciones.GetLength(0))
                            End If
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).NArticulo = Fila.NArticulo
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Talla = Fila.Talla
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Color = Fila.Color
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).NMedida = Fila.NMedida
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).CantidadMedida = Fila.CantidadMedida
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).NAlmacen = ExtraeCampo(DRW("NAlmacen"), "", "dd/MM/yy")
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).NomAlmacen = ExtraeCampo(DRW("NomAlmacen"), "", "dd/MM/yy")
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Pasillo = ExtraeCampo(DRW("NPasillo"), 1, "dd/MM/yy")
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Hilera = ExtraeCampo(DRW("Hilera"), 1, "dd/MM/yy")
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Altura = ExtraeCampo(DRW("Altura"), 1, "dd/MM/yy")
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Bloqueo = ExtraeCampo(DRW("BloqueoSalidas"), False, "dd/MM/yy")
                            ' Example: a target of 10 with a divisor of 2, location A holding 8
                            ' raw units and B holding 30. A supplies 4, leaving 6. B could supply
                            ' 15, which is more than 6, so B gets 6 and the loop exits.
                            If StockFila > Cantidad Or StockFila < 0 Then
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).Cantidad = Cantidad
                                Cantidad = 0
                            Else
                                Cantidad = Cantidad - StockFila
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).Cantidad = StockFila
                            End If
                        End If
                        ' Stops reading locations once the target is fully assigned. The rest of
                        ' the table is ignored.
                        If Cantidad = 0 Then Exit For
                    Next
                    ' A remainder left after all locations have been read is put on the first
                    ' entry. If no row had positive stock, a single entry is created at the first
                    ' returned location and holds the full target.
                    If Cantidad <> 0 Then
                        If Not Ubicaciones Is Nothing Then
                            Ubicaciones(0).Cantidad += Cantidad
                        Else
                            ReDim Ubicaciones(0)
                            Ubicaciones(0).NArticulo = Fila.NArticulo
                            Ubicaciones(0).Talla = Fila.Talla
                            Ubicaciones(0).Color = Fila.Color
                            Ubicaciones(0).NMedida = Fila.NMedida
                            Ubicaciones(0).CantidadMedida = Fila.CantidadMedida
                            Ubicaciones(0).NAlmacen = ExtraeCampo(TD.Rows(0)("NAlmacen"), "", "dd/MM/yy")
                            Ubicaciones(0).NomAlmacen = ExtraeCampo(TD.Rows(0)("NomAlmacen"), "", "dd/MM/yy")
                            Ubicaciones(0).Pasillo = ExtraeCampo(TD.Rows(0)("NPasillo"), 1, "dd/MM/yy")
                            Ubicaciones(0).Hilera = ExtraeCampo(TD.Rows(0)("Hilera"), 1, "dd/MM/yy")
                            Ubicaciones(0).Altura = ExtraeCampo(TD.Rows(0)("Altura"), 1, "dd/MM/yy")
                            Ubicaciones(0).Cantidad = Cantidad
                            Ubicaciones(0).Bloqueo = ExtraeCampo(TD.Rows(0)("BloqueoSalidas"), False, "dd/MM/yy")
                        End If
                    End If
                Else
                    ' With a zero divisor, nothing is built and the array stays Nothing.
                    If CantidadMedida <> 0 Then
                        ' When the moduloAlmacen flag is set, no default location is invented and
                        ' the line ends up with no locations.
                        If moduloAlmacen Then
                            Ubicaciones = Nothing
                        Else
                            Dim S As String
                            Dim TUbicaciones As New DataTable
                            ' Fetches a single active height position. Warehouses flagged as
                            ' default come first, and a null flag counts as default. Ties are
                            ' broken by warehouse, aisle, row and height.
                            S = "SELECT TOP 1 Alturas.NAlmacen,Almacenes.Nombre as NomAlmacen,Alturas.NPasillo,Alturas.Hilera,Alturas.Altura,Alturas.BloqueoSalidas " &
                                "FROM Alturas INNER JOIN Almacenes ON Alturas.NAlmacen=Almacenes.NAlmacen " &
                                "WHERE Alturas.Activo='1' " &
                                "ORDER BY ISNULL(Almacenes.Defecto,'1') DESC,Alturas.NAlmacen,Alturas.NPasillo,Alturas.Hilera,Alturas.Altura"
                            ConsultaSQL(S, TUbicaciones)
                            If TUbicaciones.Rows.Count > 0 Then
                                ' The whole target is placed on that one position, whatever its
                                ' stock.
                                ReDim Ubicaciones(0)
                                Ubicaciones(0).NArticulo = Fila.NArticulo
                                Ubicaciones(0).Talla = Fila.Talla
                                Ubicaciones(0).Color = Fila.Color
                                Ubicaciones(0).NMedida = Fila.NMedida
                                Ubicaciones(0).CantidadMedida = Fila.CantidadMedida
                                Ubicaciones(0).NAlmacen = ExtraeCampo(TUbicaciones.Rows(0)("NAlmacen"), "", "dd/MM/yy")
                                Ubicaciones(0).NomAlmacen = ExtraeCampo(TUbicaciones.Rows(0)("NomAlmacen"), "", "dd/MM/yy")
                                Ubicaciones(0).Pasillo = ExtraeCampo(TUbicaciones.Rows(0)("NPasillo"), 1, "dd/MM/yy")
                                Ubicaciones(0).Hilera = ExtraeCampo(TUbicaciones.Rows(0)("Hilera"), 1, "dd/MM/yy")
                                Ubicaciones(0).Altura = ExtraeCampo(TUbicaciones.Rows(0)("Altura"), 1, "dd/MM/yy")
                                Ubicaciones(0).Cantidad = Cantidad
                                Ubicaciones(0).Bloqueo = ExtraeCampo(TUbicaciones.Rows(0)("BloqueoSalidas"), False, "dd/MM/yy")
                            Else
                                ' No active position exists, so the line is left with no
                                ' locations.
                                Ubicaciones = Nothing
                            End If
                        End If
                    End If
                End If
            End If
        Else
            ' Measure not found, or zero quantity: any locations passed in are cleared.
            Ubicaciones = Nothing
        End If

    End Sub


End Class
