' Spreads the quantity of one component line of a composite-article preparation across warehouse
' stock locations, filling the array that the outgoing delivery note will consume. The routine
' works on the caller's array through ByRef. When that array already holds entries for the same
' article, size, colour and measure, it rebalances them against current available stock. Otherwise
' it discards the array and rebuilds it from the locations returned by
' clsDatosArticulo.CargarUbicacionesStockDisponible. Stock per location is divided by the line's
' measure quantity, any amount stock cannot cover is charged to the first location, and in several
' cases the array ends up as Nothing.
Imports GestionComercial.ModuloComun
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class clsPreparacionArticulosCompuestos

    ''' <summary>
    ''' The result replaces the caller's Ubicaciones, because the array is resized with ReDim and
    ''' may be set to Nothing; Fila is only read.
    ''' </summary>
    Public Shared Sub ComprobarUbicacionesFilaDetallePreparacion(ByRef Fila As dsAplicacion.DetallePreparacionArticulosCompuestosRow, ByRef Ubicaciones() As clsAlbaranSalida.strUbicacionStock, ByVal TipoCantidad As TiposCantidad)
        'Esta funcion carga en el array Ubicaciones las ubicaciones para el albarán de salida que consumirá el componente
        Dim CantidadPreparar As Decimal = IIf(TipoCantidad = TiposCantidad.Preparar, Fila.CantidadPreparar, Fila.CantidadPreparada)
        ' Every stock quantity below is divided by this value, and each division is guarded so
        ' that a 0 here skips the stock-based assignment.
        Dim CantidadMedida As Decimal = ExtraeCampo(Fila.CantidadMedida, 1, "dd/MM/yy")
        Dim NArticulo As String = Fila.NArticulo
        Dim Repetido As Boolean = False
        ' Only lines whose measure exists for the article and whose target is non-zero get
        ' locations; any other line falls to the final Else and leaves Ubicaciones as Nothing.
        If clsDatosArticulo.ExisteMedida(NArticulo, Fila.Talla, Fila.Color, Fila.NMedida) And CantidadPreparar <> 0 Then

            Repetido = False
            ' The existing array is reused only when it is non-empty and its first entry has the
            ' same article, size, colour and measure as the row; a missing, empty or different
            ' array sets Repetido so the array is rebuilt from stock further down.
            If Not Ubicaciones Is Nothing Then
                If Ubicaciones.GetLength(0) > 0 Then
                    If Ubicaciones(0).NArticulo = NArticulo And Ubicaciones(0).Talla = Fila.Talla And Ubicaciones(0).Color = Fila.Color And Ubicaciones(0).NMedida = Fila.NMedida Then
                        Dim Cantidad As Decimal = 0
                        ' Sum of what the current entries already assign, compared with the target
                        ' to decide whether anything must change.
                        For i As Integer = 0 To Ubicaciones.GetLength(0) - 1
                            Cantidad += Ubicaciones(i).Cantidad
                        Next
                        Repetido = False
                        ' When the entries already add up to the target, the array is returned
                        ' untouched and stock is never read.
                        If Cantidad <> CantidadPreparar Then
                            Dim CantidadQuedaPreparar As Decimal = CantidadPreparar
                            Dim TablaUbicacionesStock As DataTable
                            ' Available stock for the article, size and colour, ordered by the
                            ' warehouse exit configuration; it is loaded again in the rebuild
                            ' path.
                            TablaUbicacionesStock = clsDatosArticulo.CargarUbicacionesStockDisponible(Fila.NArticulo, Fila.Talla, Fila.Color, Nothing, "", clsDatosArticulo.TiposOrdenUbicaciones.ConfigSalidasAlmacen, False, Nothing, True)
                            If TablaUbicacionesStock.Rows.Count > 0 Then
                                Dim VistaUbicacionesStock As New DataView(TablaUbicacionesStock)
                                Dim len As Integer = Ubicaciones.GetLength(0) - 1
                                ' Entries are refilled in their existing order from the stock now
                                ' at each location. Example: target 10, measure 2, entry A with
                                ' stock 8 (4 units) and entry B with stock 20 (10 units) gives A =
                                ' 4, leaves 6, then B = 6 and nothing remains.
                                For i As Integer = 0 To len
                                    If CantidadQuedaPreparar = 0 Then
                                        ' Once the target is covered, later entries get Nothing,
                                        ' which for a Decimal is 0.
                                        Ubicaciones(i).Cantidad = Nothing
                                    Else
                                        ' The view is narrowed to the stock row at this entry's
                                        ' warehouse, aisle, row and height.
                                        VistaUbicacionesStock.RowFilter = "NAlmacen='" & Ubicaciones(i).NAlmacen & "' AND NPasillo='" & Ubicaciones(i).Pasillo & "' AND Hilera='" & Ubicaciones(i).Hilera & "' AND Altura='" & Ubicaciones(i).Altura & "'"
                                        ' An entry whose location no longer has stock, or whose
                                        ' measure is 0, gets 0.
                                        If VistaUbicacionesStock.Count > 0 And CantidadMedida <> 0 Then
                                            Dim CantidadDividido As Decimal = CDec(ExtraeCampo(VistaUbicacionesStock.Item(0)("Cantidad"), 0, "dd/MM/yy")) / CantidadMedida
                                            If CantidadDividido > CantidadQuedaPreparar Then
                                                Ubicaciones(i).Cantidad = CantidadQuedaPreparar
                                                CantidadQuedaPreparar = 0
                                            ElseIf CantidadDividido > 0 Then
                                                CantidadQuedaPreparar -= CantidadDividido
                                                Ubicaciones(i).Cantidad = CantidadDividido
                                            Else
                                                ' A location with zero or negative stock takes the
                                                ' whole remainder, so the target is still fully
                                                ' assigned.
                                                Ubicaciones(i).Cantidad = CantidadQuedaPreparar
                                                CantidadQuedaPreparar = 0
                                            End If
                                        Else
                                            Ubicaciones(i).Cantidad = 0
                                        End If
                                    End If
                                Next
                                ' Trailing zero entries are dropped while at least one entry
                                ' remains; zero entries in the middle of the array stay.
                                While Ubicaciones(Ubicaciones.GetLength(0) - 1).Cantidad = 0 And Ubicaciones.GetLength(0) > 1
                                    ReDim Preserve Ubicaciones(Ubicaciones.GetLength(0) - 2)
                                End While
                                ' If the existing locations could not cover the target, other
                                ' locations with positive stock are appended in the view's order
                                ' until the remainder is used up.
                                If CantidadQuedaPreparar <> 0 Then
                                    VistaUbicacionesStock.RowFilter = "Cantidad > 0"
                                    If VistaUbicacionesStock.Count > 0 Then
                                        Dim Encontrado As Boolean = False
                                        For Each VistaFila As DataRowView In VistaUbicacionesStock
                                            If CantidadQuedaPreparar = 0 Then
                                                Exit For
                                            End If
                                            Encontrado = False
                                            For i As Integer = 0 To Ubicaciones.GetLength(0) - 1
                                                ' A stock row counts as already present when
                                                ' warehouse, aisle, row and height all match an
                                                ' existing entry.
                                                If ExtraeCampo(VistaFila.Item("NAlmacen"), "", "dd/MM/yy") = Ubicaciones(i).NAlmacen And ExtraeCampo(VistaFila.Item("NPasillo"), "", "dd/MM/yy") = Ubicaciones(i).Pasillo And ExtraeCampo(VistaFila.Item("Hilera"), "", "dd/MM/yy") = Ubicaciones(i).Hilera And ExtraeCampo(VistaFila.Item("Altura"), "", "dd/MM/yy") = Ubicaciones(i).Altura Then
                                                    Encontrado = True
                                                    Exit For
                                                End If
                                            Next
                                            If Not Encontrado Then
                                                If CantidadMedida <> 0 Then
                                                    Dim CantidadDividido As Decimal = CDec(ExtraeCampo(VistaFila.Item("Cantidad"), 0, "dd/MM/yy")) / CantidadMedida
                                                    ' The array grows by one element, and the new last
                                                    ' element is filled from the stock row.
                                                    ReDim Preserve Ubicaciones(Ubicaciones.GetLength(0))
                                                    Ubicaciones(Ubicaciones.GetLength(0) - 1).NArticulo = Fila.NArticulo
                                                    Ubicaciones(Ubicaciones.GetLength(0) - 1).Talla = Fila.Talla
                                                    Ubicaciones(Ubicaciones.GetLength(0) - 1).Color = Fila.Color
                                                    Ubicaciones(Ubicaciones.GetLength(0) - 1).NMedida = Fila.NMedida
                                                    Ubicaciones(Ubicaciones.GetLength(0) - 1).CantidadMedida = Fila.CantidadMedida
                                                    Ubicaciones(Ubicaciones.GetLength(0) - 1).NAlmacen = ExtraeCampo(VistaFila.Item("NAlmacen"), "", "dd/MM/yy")
                                                    Ubicaciones(Ubicaciones.GetLength(0) - 1).NomAlmacen = ExtraeCampo(VistaFila.Item("NomAlmacen"), "", "dd/MM/yy")
                                                    Ubicaciones(Ubicaciones.GetLength(0) - 1).Pasillo = ExtraeCampo(VistaFila.Item("NPasillo"), 1, "dd/MM/yy")
                                                    Ubicaciones(Ubicaciones.GetLength(0) - 1).Hilera = ExtraeCampo(VistaFila.Item("Hilera"), 1, "dd/MM/yy")
                                                    Ubicaciones(Ubicaciones.GetLength(0) - 1).Altura = ExtraeCampo(VistaFila.Item("Altura"), 1, "dd/MM/yy")
                                                    Ubicaciones(Ubicaciones.GetLength(0) - 1).Bloqueo = ExtraeCampo(VistaFila.Item("BloqueoSalidas"), False, "dd/MM/yy")
                                                    ' If the stock exceeds the remainder, or is
                                                    ' negative, the new entry takes exactly the
                                                    ' remainder and ends the filling.
                                                    If CantidadDividido > CantidadQuedaPreparar Or CantidadDividido < 0 Then
                                                        Ubicaciones(Ubicaciones.GetLength(0) - 1).Cantidad = CantidadQuedaPreparar
                                                        CantidadQuedaPreparar = 0
                                                    Else
                                                        CantidadQuedaPreparar -= CantidadDividido
                                                        Ubicaciones(Ubicaciones.GetLength(0) - 1).Cantidad = CantidadDividido
                                                    End If
                                                End If
                                            End If
                                        Next
                                    End If
                                End If
                                ' Any amount that stock could not cover is added to the first
                                ' entry, so the entries still sum to the target.
                                If CantidadQuedaPreparar <> 0 Then
                                    Ubicaciones(0).Cantidad += CantidadQuedaPreparar
                                End If
                            Else
                                ' With no stock rows, the difference between target and current
                                ' sum is applied to the entries. Example: entries [3,5] with
                                ' target 6 give difference -2, and 3-2 > 0 sets entry 0 to 1,
                                ' giving [1,5]. With target 2, entry 0 becomes 2 and the remainder
                                ' drops to 0; entry 1 then gets 0 and is trimmed, leaving [2].
                                For i As Integer = 0 To Ubicaciones.GetLength(0) - 1
                                    If Ubicaciones(i).Cantidad + (CantidadQuedaPreparar - Cantidad) > 0 Or Ubicaciones.GetLength(0) <= 1 Then
                                        Ubicaciones(i).Cantidad = Ubicaciones(0).Cantidad + (CantidadQuedaPreparar - Cantidad)
                                        CantidadQuedaPreparar = 0
                                        Exit For
                                    Else
                                        Ubicaciones(i).Cantidad = CantidadQuedaPreparar
                                    End If
                                    ' The remainder is cleared after each non-matching entry, so
                                    ' every later entry is compared against minus the original
                                    ' sum.
                                    CantidadQuedaPreparar = 0
                                Next
                                ' Same trailing-zero trim as above, applied after the difference
                                ' has been spread.
                                While Ubicaciones(Ubicaciones.GetLength(0) - 1).Cantidad = 0 And Ubicaciones.GetLength(0) > 1
                                    ReDim Preserve Ubicaciones(Ubicaciones.GetLength(0) - 2)
                                End While
                            End If
                        End If
                    Else
                        Repetido = True
                    End If
                Else
                    Repetido = True
                End If
            Else
                Repetido = True
            End If
            ' Rebuild path: the old array is discarded and entries are created in stock order,
            ' consuming CantidadPreparar as they are filled.
            If Repetido Then
                Ubicaciones = Nothing
                Dim TablaUbicacionesStock As DataTable = clsDatosArticulo.CargarUbicacionesStockDisponible(NArticulo, Fila.Talla, Fila.Color, Nothing, "", clsDatosArticulo.TiposOrdenUbicaciones.ConfigSalidasAlmacen, False, Nothing, True)
                If TablaUbicacionesStock.Rows.Count > 0 And CantidadMedida <> 0 Then
                    Dim CantidadDividido As Decimal = 0
                    For Each VistaFila As DataRow In TablaUbicacionesStock.Rows
                        CantidadDividido = ExtraeCampo(VistaFila.Item("Cantidad"), 0, "dd/MM/yy") / CantidadMedida
                        ' Locations whose stock, converted to units, is zero or negative are
                        ' skipped, so they never appear in the array.
                        If CantidadDividido > 0 Then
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
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).NAlmacen = ExtraeCampo(VistaFila.Item("NAlmacen"), "", "dd/MM/yy")
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).NomAlmacen = ExtraeCampo(VistaFila.Item("NomAlmacen"), "", "dd/MM/yy")
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Pasillo = ExtraeCampo(VistaFila.Item("NPasillo"), 1, "dd/MM/yy")
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Hilera = ExtraeCampo(VistaFila.Item("Hilera"), 1, "dd/MM/yy")
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Altura = ExtraeCampo(VistaFila.Item("Altura"), 1, "dd/MM/yy")
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Bloqueo = ExtraeCampo(VistaFila.Item("BloqueoSalidas"), False, "dd/MM/yy")
                            If CantidadDividido > CantidadPreparar Or CantidadDividido < 0 Then
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).Cantidad = CantidadPreparar
                                CantidadPreparar = 0
                            Else
                                CantidadPreparar -= CantidadDividido
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).Cantidad = CantidadDividido
                            End If
                        End If
                        ' Stops reading stock rows as soon as the target is fully assigned.
                        If CantidadPreparar = 0 Then
                            Exit For
                        End If
                    Next
                    ' The shortfall is added to the first entry. If no location had positive
                    ' stock, a single entry is created at the first stock row with the whole
                    ' target.
                    If CantidadPreparar <> 0 Then
                        If Not Ubicaciones Is Nothing Then
                            Ubicaciones(0).Cantidad += CantidadPreparar
                        Else
                            ReDim Ubicaciones(0)
                            Ubicaciones(0).NArticulo = Fila.NArticulo
                            Ubicaciones(0).Talla = Fila.Talla
                            Ubicaciones(0).Color = Fila.Color
                            Ubicaciones(0).NMedida = Fila.NMedida
                            Ubicaciones(0).CantidadMedida = Fila.CantidadMedida
                            Ubicaciones(0).NAlmacen = ExtraeCampo(TablaUbicacionesStock.Rows(0).Item("NAlmacen"), "", "dd/MM/yy")
                            Ubicaciones(0).NomAlmacen = ExtraeCampo(TablaUbicacionesStock.Rows(0).Item("NomAlmacen"), "", "dd/MM/yy")
                            Ubicaciones(0).Pasillo = ExtraeCampo(TablaUbicacionesStock.Rows(0).Item("NPasillo"), 1, "dd/MM/yy")
                            Ubicaciones(0).Hilera = ExtraeCampo(TablaUbicacionesStock.Rows(0).Item("Hilera"), 1, "dd/MM/yy")
                            Ubicaciones(0).Altura = ExtraeCampo(TablaUbicacionesStock.Rows(0).Item("Altura"), 1, "dd/MM/yy")
                            Ubicaciones(0).Cantidad = CantidadPreparar
                            Ubicaciones(0).Bloqueo = ExtraeCampo(TablaUbicacionesStock.Rows(0).Item("BloqueoSalidas"), False, "dd/MM/yy")
                        End If
                    End If
                Else
                    ' Reached when there is no stock for the article or the measure is 0. With the
                    ' global moduloAlmacen flag set, no location is assigned.
                    If moduloAlmacen = True Then
                        Ubicaciones = Nothing
                    Else
                        'Comprobar si se añade el primer almacen con alturas
                        Dim TablaBusqueda As New DataTable
                        ' Otherwise the first active height location is taken, preferring
                        ' warehouses whose Defecto flag is set or null, then ordering by
                        ' warehouse, aisle, row and height.
                        ConsultaSQL("SELECT TOP 1 Alturas.NAlmacen,Almacenes.Nombre as NomAlmacen,Alturas.NPasillo,Alturas.Hilera,Alturas.Altura,Alturas.BloqueoSalidas " & _
                                    " FROM Alturas INNER JOIN Almacenes ON Alturas.NAlmacen=Almacenes.NAlmacen " & _
                                    " WHERE Alturas.Activo='1' " & _
                                    " ORDER BY ISNULL(Almacenes.Defecto,'1') DESC,Alturas.NAlmacen,Alturas.NPasillo,Alturas.Hilera,Alturas.Altura", TablaBusqueda, -1)
                        ' That location receives the whole target as a single entry.
                        If TablaBusqueda.Rows.Count > 0 Then
                            ReDim Ubicaciones(0)
                            Ubicaciones(0).NArticulo = Fila.NArticulo
                            Ubicaciones(0).Talla = Fila.Talla
                            Ubicaciones(0).Color = Fila.Color
                            Ubicaciones(0).NMedida = Fila.NMedida
                            Ubicaciones(0).CantidadMedida = Fila.CantidadMedida
                            Ubicaciones(0).NAlmacen = ExtraeCampo(TablaBusqueda.Rows(0).Item("NAlmacen"), "", "dd/MM/yy")
                            Ubicaciones(0).NomAlmacen = ExtraeCampo(TablaBusqueda.Rows(0).Item("NomAlmacen"), "", "dd/MM/yy")
                            Ubicaciones(0).Pasillo = ExtraeCampo(TablaBusqueda.Rows(0).Item("NPasillo"), 1, "dd/MM/yy")
                            Ubicaciones(0).Hilera = ExtraeCampo(TablaBusqueda.Rows(0).Item("Hilera"), 1, "dd/MM/yy")
                            Ubicaciones(0).Altura = ExtraeCampo(TablaBusqueda.Rows(0).Item("Altura"), 1, "dd/MM/yy")
                            Ubicaciones(0).Cantidad = CantidadPreparar
                            Ubicaciones(0).Bloqueo = ExtraeCampo(TablaBusqueda.Rows(0).Item("BloqueoSalidas"), False, "dd/MM/yy")
                        Else
                            ' Without any active height location, the line has no locations.
                            Ubicaciones = Nothing
                        End If
                    End If
                End If
            End If
        Else
            ' A missing measure or a zero target leaves the line without locations.
            Ubicaciones = Nothing
        End If
    End Sub


End Class
