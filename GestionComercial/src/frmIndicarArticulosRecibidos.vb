' Shows the lines of the orders in dtPedidos in a grid, grouped under supplier header rows, so the
' user can record how much of each line has arrived and in which warehouse locations. The quantity
' for a line is set in one of three ways: through dlgAsignarCantidades (by key, button or barcode
' scan), or in bulk by RecibirPendiente. Each grid row keeps its chosen locations as a
' clsAlbaranEntrada.strUbicacionStock array in its Tag. The received quantity goes in column 13.
' Aceptar turns the grid back into detail rows, groups them by the column 22 value and saves one
' entry document per group. Barcode reads arrive as key presses, which the form handler gathers in
' buffer until a terminator key arrives or tmrBorrado clears them.
Imports GestionComercial.clsAlbaranEntrada

Public Class frmIndicarArticulosRecibidos


    Private bloq As Boolean ' para evitar regetir el mismo evento

    ''' <summary>
    ''' True from the key that starts a scanner read until the key that ends it, or until tmrBorrado
    ''' fires; while it is set, every key code is appended to buffer.
    ''' </summary>
    Public LeyendoCodigo As Boolean
    ''' <summary>
    ''' Characters of the scan in progress, kept as Chr(KeyCode) and filtered only when the read
    ''' ends.
    ''' </summary>
    Private buffer As String
    ''' <summary>
    ''' Must be filled before the form loads, because GenerarTabla reads it once in Load and leaves
    ''' the grid empty when it has no rows.
    ''' </summary>
    Public dtPedidos As New DataTable
    ''' <summary>
    ''' Set when a scan ends, so that the next Enter reaching Tabla_KeyDown is swallowed once
    ''' instead of also opening the quantity dialog.
    ''' </summary>
    Public NoEnter As Boolean
#Region "Tabla de Controles"

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        ' In PDA mode, Enter/Return is taken by the form handler as Aceptar, and quantities are
        ' edited through btnCantidad instead.
        If ModoPda2 Then Exit Sub

        If e.KeyCode <> Keys.Enter Then Exit Sub

        ' One-shot flag: it is reset here, so only the first Enter after a scan is ignored.
        If NoEnter Then
            NoEnter = False
            Exit Sub
        End If

        If Tabla.SelectedIndices.Count > 0 Then
            ModificarCantidadRecibida(Tabla.SelectedIndices(0))
        End If

    End Sub
    ''' <summary>
    ''' Opens dlgAsignarCantidades for grid line indice, preloaded with any locations stored in its
    ''' Tag. On OK it rebuilds the Tag array, writes the received quantity to column 13 and
    ''' recolours the line. Cancelling the dialog leaves the line untouched.
    ''' </summary>
    Private Sub ModificarCantidadRecibida(ByVal indice As Integer)
        ' Column 0 holds the origin name and falls back to "Artículo" when empty, so only lines
        ' whose origin reads exactly "Mat. Prima" take the raw material branch.
        Dim NArticulo As String = ExtraeCampo((Tabla.Items(indice).Text), "Artículo", "dd/MM/yy")

        If NArticulo = "Mat. Prima" Then
            Dim NArticulos, Color, NLote As String
            NArticulos = Tabla.Items(indice).SubItems(1).Text
            Color = Tabla.Items(indice).SubItems(10).Text
            NLote = ""
            ' When the material does not exist, no dialog is shown and the line is left as it was.
            If clsMateriasPrimas.ExisteMateriaPrima(NArticulos) Then
                Dim form As New dlgAsignarCantidades()
                form.Owner = Me
                form.TipoAlbaran = dlgAsignarCantidades.TipAlbaran.Compra
                form.Origen = dlgAsignarCantidades.TipOrigen.MateriaPrima
                form.lbArticulo.Text = Tabla.Items(indice).SubItems(2).Text & " - " & Tabla.Items(indice).SubItems(9).Text
                form.NArticulo = NArticulos
                ' Column 12 is the quantity from the order line; a blank cell defaults to 1.
                form.cantidadRecibir = TextoNumerico(Tabla.Items(indice).SubItems(12).Text, "1", -1, False)

                ' Raw materials are handled in plain units, so the measure factor is fixed at 1.
                form.CantidadMedida = 1


                ' A non-empty Tag means locations were assigned earlier, so they are loaded back
                ' and the user edits them instead of starting over.
                If Not Tabla.Items(indice).Tag Is Nothing Then

                    Dim dtUbicacion As DataTable
                    ' Stock currently available per location for this material and colour; it
                    ' feeds the "available" column of the dialog.
                    dtUbicacion = clsMateriasPrimas.CargarUbicacionesStockDisponible(NArticulos, "", Color, NLote, "", clsMateriasPrimas.TiposOrdenUbicaciones.ConfigEntradasAlmacen, True, Nothing, True)
                    Dim dv As New DataView(dtUbicacion)
                    Dim CantidadDisponible As Decimal = 0
                    Dim Ubicaciones() As clsAlbaranEntrada.strUbicacionStock = CType(Tabla.Items(indice).Tag, clsAlbaranEntrada.strUbicacionStock())
                    For i As Integer = 0 To Ubicaciones.GetLength(0) - 1

                        CantidadDisponible = 0
                        Dim BloqueoUbicacionEntrada As String
                        ' Narrows the view to this exact location; when no stock row matches, the
                        ' available quantity stays 0.
                        dv.RowFilter = "NAlmacen='" & Ubicaciones(i).NAlmacen & "' AND NPasillo='" & Ubicaciones(i).Pasillo & "' AND Hilera='" & Ubicaciones(i).Hilera & "' AND Altura='" & Ubicaciones(i).Altura & "'"
                        ' para evitar los bloqueados
                        Dim dtLocalizacion As New DataTable ' comprobar si esta bloqueada
                        ' Confirms the location exists and is active, and reads its entry-block
                        ' flag for the dialog's last column.
                        ConsultaSQL("SELECT  Alturas.NAlmacen,Almacenes.Nombre as NomAlmacen,Alturas.NPasillo,Alturas.Hilera,Alturas.Altura,Alturas.BloqueoEntradas,Alturas.BloqueoSalidas " & _
                                    "FROM Alturas INNER JOIN Almacenes ON Alturas.NAlmacen=Almacenes.NAlmacen " & _
                                    "WHERE Alturas.Activo='1' AND Alturas.NAlmacen='" & Replace(Ubicaciones(i).NAlmacen, "'", "''") & _
                                    "' AND Alturas.NPasillo='" & Ubicaciones(i).Pasillo & "' AND Alturas.Hilera='" & Ubicaciones(i).Hilera & _
                                    "' AND Alturas.Altura='" & Ubicaciones(i).Altura & "'", dtLocalizacion, -1)
                        If dtLocalizacion.Rows.Count <= 0 Then
                            MsgBox("La ubicación especificada no existe. Debe seleccionar una ubicación válida para poder añadirla.")
                        Else
                            ' A missing block value is read as False.
                            BloqueoUbicacionEntrada = ExtraeCampo((dtLocalizacion.Rows(0).Item("BloqueoEntradas")), False, "dd/MM/yy")
                        End If
                        Dim StockUbi As Decimal = Ubicaciones(i).Cantidad
                        Dim Ubica As New ListViewItem
                        Ubica.Text = Ubicaciones(i).NAlmacen
                        ' Dialog row layout: 0 warehouse, 1 warehouse-aisle-row-height text, 2
                        ' aisle, 3 row, 4 height, 5 available, 6 quantity, 7 measure, 8 block; the
                        ' read-back below depends on these positions.
                        Dim ubic As String = Ubicaciones(i).NAlmacen & "-" & Ubicaciones(i).Pasillo & "-" & Ubicaciones(i).Hilera & "-" & Ubicaciones(i).Altura

                        Ubica.SubItems.Add(ubic)

                        Ubica.SubItems.Add(CStr(Ubicaciones(i).Pasillo))
                        Ubica.SubItems.Add(CStr(Ubicaciones(i).Hilera))
                        Ubica.SubItems.Add(CStr(Ubicaciones(i).Altura))
                        If dv.Count > 0 Then
                            CantidadDisponible = ExtraeCampo((dv.Item(0)("Cantidad")), 0, "dd/MM/yy")
                        End If
                        Ubica.SubItems.Add(CStr(CantidadDisponible))
                        Ubica.SubItems.Add(CStr(Ubicaciones(i).Cantidad))
                        Ubica.SubItems.Add(form.NMedida) ' Medida
                        Ubica.SubItems.Add(BloqueoUbicacionEntrada)
                        form.Tabla.Items.Add(Ubica)
                    Next
                End If

                ' Only an OK result changes the line.
                If form.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    If form.Tabla.Items.Count > 0 Then
                        Dim Item As Integer = 0
                        Dim lwitemUbica As New ListViewItem
                        Dim UbicacionesStock() As clsAlbaranEntrada.strUbicacionStock
                        ' Only dialog rows with a nonzero quantity in column 6 are kept. For
                        ' example, rows with 5, 0 and 3 give a two-element array holding 5 and 3.
                        For Each lwitemUbica In form.Tabla.Items
                            If CDec(TextoNumerico(lwitemUbica.SubItems(6).Text, "0", -1, False)) <> 0 Then
                                ' The array starts as Nothing and grows by one element for each
                                ' kept row, so it stays Nothing if every quantity is zero.
                                If UbicacionesStock Is Nothing Then
                                    ReDim UbicacionesStock(0)
                                Else
                                    ReDim Preserve UbicacionesStock(UbicacionesStock.GetLength(0))
                                End If
                                UbicacionesStock(UbicacionesStock.GetLength(0) - 1).NArticulo = NArticulos
                                UbicacionesStock(UbicacionesStock.GetLength(0) - 1).Talla = ""
                                UbicacionesStock(UbicacionesStock.GetLength(0) - 1).Color = ""
                                UbicacionesStock(UbicacionesStock.GetLength(0) - 1).NMedida = ""
                                UbicacionesStock(UbicacionesStock.GetLength(0) - 1).CantidadMedida = 1
                                UbicacionesStock(UbicacionesStock.GetLength(0) - 1).NAlmacen = lwitemUbica.SubItems(0).Text
                                ' The name is taken from dialog column 1.
                                UbicacionesStock(UbicacionesStock.GetLength(0) - 1).NomAlmacen = lwitemUbica.SubItems(1).Text
                                UbicacionesStock(UbicacionesStock.GetLength(0) - 1).Pasillo = CInt(lwitemUbica.SubItems(2).Text)
                                UbicacionesStock(UbicacionesStock.GetLength(0) - 1).Hilera = CInt(lwitemUbica.SubItems(3).Text)
                                UbicacionesStock(UbicacionesStock.GetLength(0) - 1).Altura = CInt(lwitemUbica.SubItems(4).Text)
                                UbicacionesStock(UbicacionesStock.GetLength(0) - 1).Cantidad = TextoNumerico(lwitemUbica.SubItems(6).Text, "0", -1, False) ' Cantidad
                                UbicacionesStock(UbicacionesStock.GetLength(0) - 1).Bloqueo = CBool(lwitemUbica.SubItems(8).Text)
                            End If
                        Next
                        Tabla.Items(indice).Tag = Nothing
                        ' Stores the rebuilt array, or Nothing when no row had a quantity.
                        Tabla.Items(indice).Tag = UbicacionesStock
                        ' The received quantity is taken from the dialog's assigned-total label
                        ' rather than summed from the array.
                        Tabla.Items(indice).SubItems(13).Text = TextoNumerico(form.lbCantidadAsignada.Text, "", -1, False)
                    Else
                        ' The dialog closed with no location rows, so both the locations and the
                        ' received quantity are cleared.
                        Tabla.Items(indice).Tag = Nothing
                        Tabla.Items(indice).SubItems(13).Text = ""
                    End If
                    ' Green marks a line with a received quantity, coral a line without one.
                    If CDec(TextoNumerico(Tabla.Items(indice).SubItems(13).Text, "0", -1, False)) <> 0 Then
                        Tabla.Items(indice).BackColor = System.Drawing.Color.LightGreen
                    Else
                        Tabla.Items(indice).BackColor = System.Drawing.Color.LightCoral
                    End If
                End If
                ' Disposed only inside the existence check, since that is the only path that
                ' creates the dialog.
                form.Dispose()
            End If
        Else
            ' Article branch; it reads size, colour and measure as well, since stock of an article
            ' is kept per size, colour and measure.
            Dim NArticulos, Talla, Color, NMedi As String
            Dim CMedi As Decimal
            NArticulos = Tabla.Items(indice).SubItems(1).Text()
            Talla = Tabla.Items(indice).SubItems(11).Text()
            Color = Tabla.Items(indice).SubItems(10).Text()
            NMedi = Tabla.Items(indice).SubItems(14).Text()
            ' Units per measure, from column 15, defaulting to 1 when blank.
            CMedi = TextoNumerico(Tabla.Items(indice).SubItems(15).Text, "1", -1, False)

            ' The dialog opens only when this article, size, colour and measure combination
            ' exists.
            If clsDatosArticulo.ExisteMedida(NArticulos, Talla, Color, NMedi) Then
                Dim form As New dlgAsignarCantidades()
                form.Owner = Me
                form.TipoAlbaran = dlgAsignarCantidades.TipAlbaran.Compra
                form.Origen = dlgAsignarCantidades.TipOrigen.Articulo
                form.lbArticulo.Text = Tabla.Items(indice).SubItems(2).Text() & " - " & Tabla.Items(indice).SubItems(9).Text()
                form.lbTalla.Text = Talla
                form.lbColor.Text = Color
                form.lbNMedida.Text = NMedi
                form.NArticulo = NArticulos
                form.cantidadRecibir = TextoNumerico(Tabla.Items(indice).SubItems(12).Text, "1", -1, False)
                form.Talla = Talla
                form.Color = Color
                form.NMedida = NMedi
                form.CantidadMedida = CMedi
                If Not Tabla.Items(indice).Tag Is Nothing Then

                    Dim dtUbicacion As DataTable
                    ' Available stock per location for this article, size and colour.
                    dtUbicacion = clsDatosArticulo.CargarUbicacionesStockDisponible(NArticulos, Talla, Color, Nothing, "", clsDatosArticulo.TiposOrdenUbicaciones.ConfigEntradasAlmacen, True, Nothing, True)
                    Dim dv As New DataView(dtUbicacion)
                    Dim CantidadDisponible As Decimal = 0
                    Dim Ubicaciones() As clsAlbaranEntrada.strUbicacionStock = CType(Tabla.Items(indice).Tag, clsAlbaranEntrada.strUbicacionStock())
                    For i As Integer = 0 To Ubicaciones.GetLength(0) - 1

                        CantidadDisponible = 0
                        dv.RowFilter = "NAlmacen='" & Ubicaciones(i).NAlmacen & "' AND NPasillo='" & Ubicaciones(i).Pasillo & "' AND Hilera='" & Ubicaciones(i).Hilera & "' AND Altura='" & Ubicaciones(i).Altura & "'"

                        Dim StockUbi As Decimal = Ubicaciones(i).Cantidad
                        Dim Ubica As New ListViewItem
                        Ubica.Text = Ubicaciones(i).NAlmacen

                        Dim ubic As String = Ubicaciones(i).NAlmacen & "-" & Ubicaciones(i).Pasillo & "-" & Ubicaciones(i).Hilera & "-" & Ubicaciones(i).Altura

                        Ubica.SubItems.Add(ubic)
                        Ubica.SubItems.Add(CStr(Ubicaciones(i).Pasillo))
                        Ubica.SubItems.Add(CStr(Ubicaciones(i).Hilera))
                        Ubica.SubItems.Add(CStr(Ubicaciones(i).Altura))
                        ' The stored stock is converted into measure units; for example, 24 units
                        ' with 6 per measure shows 4. A factor of 0 skips the division and shows
                        ' 0.
                        If dv.Count > 0 And CMedi <> 0 Then
                            CantidadDisponible = ExtraeCampo((dv.Item(0)("Cantidad")), 0, "dd/MM/yy") / CMedi
                        End If
                        Ubica.SubItems.Add(CStr(CantidadDisponible))
                        Ubica.SubItems.Add(CStr(Ubicaciones(i).Cantidad))
                        Ubica.SubItems.Add(form.NMedida) ' Medida
                        ' Here the block flag comes from the stored array, not from the database
                        ' as in the raw material branch.
                        Ubica.SubItems.Add(CStr(Ubicaciones(i).Bloqueo))
                        form.Tabla.Items.Add(Ubica)
                    Next
                End If
                If form.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    If form.Tabla.Items.Count > 0 Then

                        Dim Item As Integer = 0
                        Dim lwitemUbica As New ListViewItem
                        Dim UbicacionesStock() As clsAlbaranEntrada.strUbicacionStock

                        For Each lwitemUbica In form.Tabla.Items
                            If CDec(TextoNumerico(lwitemUbica.SubItems(6).Text, "0", -1, False)) <> 0 Then
                                If UbicacionesStock Is Nothing Then
                                    ReDim UbicacionesStock(0)
                                Else
                                    ReDim Preserve UbicacionesStock(UbicacionesStock.GetLength(0))
                                End If

                                UbicacionesStock(UbicacionesStock.GetLength(0) - 1).NArticulo = NArticulos
                                UbicacionesStock(UbicacionesStock.GetLength(0) - 1).Talla = Talla
                                UbicacionesStock(UbicacionesStock.GetLength(0) - 1).Color = Color
                                UbicacionesStock(UbicacionesStock.GetLength(0) - 1).NMedida = NMedi
                                ' The measure and its factor are copied into every location so
                                ' they travel with the quantities.
                                UbicacionesStock(UbicacionesStock.GetLength(0) - 1).CantidadMedida = CMedi
                                UbicacionesStock(UbicacionesStock.GetLength(0) - 1).NAlmacen = lwitemUbica.SubItems(0).Text
                                UbicacionesStock(UbicacionesStock.GetLength(0) - 1).NomAlmacen = lwitemUbica.SubItems(1).Text
                                UbicacionesStock(UbicacionesStock.GetLength(0) - 1).Pasillo = CInt(lwitemUbica.SubItems(2).Text)
                                UbicacionesStock(UbicacionesStock.GetLength(0) - 1).Hilera = CInt(lwitemUbica.SubItems(3).Text)
                                UbicacionesStock(UbicacionesStock.GetLength(0) - 1).Altura = CInt(lwitemUbica.SubItems(4).Text)
                                UbicacionesStock(UbicacionesStock.GetLength(0) - 1).Cantidad = TextoNumerico(lwitemUbica.SubItems(6).Text, "0", -1, False) ' Cantidad
                                UbicacionesStock(UbicacionesStock.GetLength(0) - 1).Bloqueo = CBool((lwitemUbica.SubItems(8).Text)) ' Bloqueo
                            End If
                        Next
                        Tabla.Items(indice).Tag = Nothing
                        Tabla.Items(indice).Tag = UbicacionesStock
                        Tabla.Items(indice).SubItems(13).Text = TextoNumerico(form.lbCantidadAsignada.Text, "", -1, False)
                    Else
                        Tabla.Items(indice).Tag = Nothing
                        Tabla.Items(indice).SubItems(13).Text = ""
                    End If
                    If CDec(TextoNumerico(Tabla.Items(indice).SubItems(13).Text, "0", -1, False)) <> 0 Then
                        Tabla.Items(indice).BackColor = System.Drawing.Color.LightGreen
                    Else
                        Tabla.Items(indice).BackColor = System.Drawing.Color.LightCoral
                    End If
                End If
                form.Dispose()
            End If
        End If
    End Sub

#End Region
#Region "Manejadores de Teclas"


    ''' <summary>
    ''' Gathers scanner input and maps function keys to actions. Outside PDA mode, F20 starts a read
    ''' and Enter ends it. In PDA mode, "+" both starts and ends it.
    ''' </summary>
    Private Sub frmIndicarArticulosRecibidos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        ' And binds tighter than Or: the first part applies outside PDA mode and the bracketed
        ' part only in PDA mode, while no read is in progress.
        If Not ModoPda2 And e.KeyCode = Keys.F20 Or (Not LeyendoCodigo And ModoPda2 And e.KeyCode = Keys.Oemplus) Then
            LeyendoCodigo = True
            ' In PDA mode the starting "+" is not buffered and has no other effect.
            If ModoPda2 Then Exit Sub
        End If

        If LeyendoCodigo Then
            ' Every key is appended, including the start key and the terminator; characters
            ' outside the allowed set are removed below.
            buffer = buffer & Chr(e.KeyCode)
        End If

        If (Not ModoPda2 And LeyendoCodigo And e.KeyCode = Keys.Enter) Or (ModoPda2 And LeyendoCodigo And e.KeyCode = Keys.Oemplus) Then
            NoEnter = True
            ' Key code 189 is Keys.OemMinus, so the main-keyboard minus becomes a hyphen before
            ' filtering.
            buffer = buffer.Replace(Chr(189), "-")
            buffer = PermitirCaracteres(buffer, "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz-0123456789", 1, -1)
            ' Reads shorter than four characters are not looked up; their text stays in buffer
            ' until the timer clears it.
            If buffer.Length >= 4 Then
                CompruebaCodigo(Mid(buffer, 1, buffer.Length))
                buffer = ""
            End If

            LeyendoCodigo = False
        End If

        ' Outside PDA mode F21 cancels and F22 accepts. In PDA mode Escape cancels and Return
        ' accepts.
        If Not ModoPda2 And e.KeyCode = Keys.F21 Or (ModoPda2 And e.KeyCode = Keys.Escape) Then
            Cancelar()
        ElseIf Not ModoPda2 And e.KeyCode = Keys.F22 Or (ModoPda2 And e.KeyCode = Keys.Return) Then
            Aceptar()
        ElseIf Not ModoPda2 And e.KeyCode = Keys.Subtract Then
            RecibirPendiente()
        End If
        ' Restarting the timer on every key means it fires only after a pause, dropping any
        ' partial read.
        tmrBorrado.Enabled = False
        tmrBorrado.Enabled = True


    End Sub

    ''' <summary>
    ''' Marks every line with a positive article number in column 1 as fully received: column 13 is
    ''' copied from column 12, and the line is then checked for locations.
    ''' </summary>
    Private Sub RecibirPendiente()
        Dim Item As New ListViewItem
        For Each Item In Tabla.Items
            If CInt(TextoNumerico(Item.SubItems(1).Text, "0", -1, False)) > 0 Then
                Item.SubItems(13).Text = Item.SubItems(12).Text
                Dim Row As dsAplicacion.DetalleAlbaranEntradaRow
                Dim UbicacionesStock() As clsAlbaranEntrada.strUbicacionStock

                UbicacionesStock = CType(Item.Tag, clsAlbaranEntrada.strUbicacionStock())
                ' Builds the detail row that ComprobarUbicacionesFilaDetalleAlbaran needs, from
                ' the line as it now stands with the new received quantity.
                Row = AsignarDatosTablaFila(Item)
                clsAlbaranEntrada.ComprobarUbicacionesFilaDetalleAlbaran(Row, UbicacionesStock)
                ' The array is read back into Tag after the call, so whatever it holds afterwards
                ' becomes the line's locations.
                If UbicacionesStock Is Nothing Then
                    Item.Tag = Nothing
                Else
                    Item.Tag = Nothing
                    Item.Tag = UbicacionesStock
                End If
                ' Same colouring rule as in ModificarCantidadRecibida.
                If CDec(TextoNumerico(Item.SubItems(13).Text, "0", -1, False)) <> 0 Then
                    Item.BackColor = Color.LightGreen
                Else
                    Item.BackColor = Color.LightCoral
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Closes without saving only after the user confirms.
    ''' </summary>
    Private Sub Cancelar()
        If MsgBox("¿Está seguro de cancelar y no guardar los cambios realizados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Builds a new clsAlbaranEntrada from Pedidos, hands it the collected detail and location
    ''' tables, computes the amounts and saves it. It returns False without saving when either table
    ''' is empty, since the function value is never set in that case.
    ''' </summary>
    Private Function GuardarAlbaranEntrada(ByRef DatosEntrada As clsAlbaranEntrada, ByVal Pedidos As dsAplicacion.PedidosDataTable) As Boolean
        If DatosEntrada.dtDetalleAlbaran.Rows.Count > 0 And Pedidos.Rows.Count > 0 Then
            ' The error text filled in by Guardar is not shown.
            Dim Error1 As String = "", Albaran As New clsAlbaranEntrada(Pedidos)
            Albaran.dtDetalleAlbaran = DatosEntrada.dtDetalleAlbaran
            Albaran.dtDetalleUbicaciones = DatosEntrada.dtDetalleUbicaciones
            Albaran.CalcularImportes()
            GuardarAlbaranEntrada = Albaran.Guardar(Error1)
        End If
    End Function

    ''' <summary>
    ''' Walks the grid in order and cuts it into groups wherever column 22 changes. Each group
    ''' becomes one entry document holding its qualifying lines, a leading concept row and their
    ''' locations.
    ''' </summary>
    Private Sub Aceptar()

        If MsgBox("Se van a crear los albaranes con las cantidades asignadas,¿Desea continar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If


        Dim DatosEntrada As clsAlbaranEntrada ' declaramos el albaran anterior

        Dim PFila As Integer
        Dim NPedido, NProveedor, NFila As String
        NPedido = ""
        Dim HayLineas As Boolean = False
        'Creamos un datatable
        Dim Pedidos As New dsAplicacion.PedidosDataTable ' declaramos el datatable de tipo "pedido" para nuestro albaran


        Dim Item As New ListViewItem
        Dim Row As dsAplicacion.DetalleAlbaranEntradaRow, RowConcepto As dsAplicacion.DetalleAlbaranEntradaRow
        Dim UbicacionesStock() As clsAlbaranEntrada.strUbicacionStock
        For Each Item In Tabla.Items
            ' NPedido holds the column 22 value, which AsignarDatosFilaTabla fills with the
            ' supplier number; a change in it saves the previous group and starts a new one.
            If NPedido <> Item.SubItems(22).Text Then
                ' If a save fails, the form closes at once and the groups after it are not saved.
                If NPedido <> "" And dtPedidos.Rows.Count > 0 And HayLineas Then
                    If Not GuardarAlbaranEntrada(DatosEntrada, Pedidos) Then
                        MsgBox("Error Guardando Albaranes de Entrada. Revise los albaranes de entradas creados", MsgBoxStyle.Critical)
                        Me.Close()
                        Exit Sub
                    End If

                End If
                NPedido = Item.SubItems(22).Text
                DatosEntrada = New clsAlbaranEntrada
                Pedidos = New dsAplicacion.PedidosDataTable
                HayLineas = False
                NFila = ""
                PFila = 0
            End If

            ' NProveedor holds the column 20 value (the order number); when it changes, that
            ' line's column 9 text becomes the concept text for the group's heading row.
            If NProveedor <> Item.SubItems(20).Text Then
                NProveedor = Item.SubItems(20).Text
                NFila = Item.SubItems(9).Text
            End If

            ' Lines with an empty column 22 are skipped.
            If Item.SubItems(22).Text <> "" Then
                Row = AsignarDatosTablaFila(Item)
                ' Only lines that have an article and a nonzero received quantity are saved.
                If Row.NArticulo > 0 And Row.Cantidad <> 0 Then
                    ' The first qualifying line of a group adds a concept row and the group's
                    ' Pedidos row. For example, the concept row gets number 1 and the lines get 2,
                    ' 3 and so on.
                    If Not HayLineas Then
                        PFila = PFila + 1
                        RowConcepto = DatosEntrada.dtDetalleAlbaran.NewDetalleAlbaranEntradaRow
                        RowConcepto.NConcepto = PFila
                        RowConcepto.Concepto = NFila
                        DatosEntrada.dtDetalleAlbaran.AddDetalleAlbaranEntradaRow(RowConcepto)
                        Pedidos.AddPedidosRow(NProveedor)
                        HayLineas = True
                    End If
                    PFila = PFila + 1
                    Row.NConcepto = PFila
                    ' Row belongs to a throwaway table, so its values are copied into a new row
                    ' through ItemArray.
                    DatosEntrada.dtDetalleAlbaran.Rows.Add(Row.ItemArray)
                    UbicacionesStock = CType(Item.Tag, clsAlbaranEntrada.strUbicacionStock())
                    If Not UbicacionesStock Is Nothing Then

                        For i As Integer = 0 To UbicacionesStock.GetLength(0) - 1

                            If Not UbicacionesStock(i).Cantidad = 0 Then
                                ' Each location row is keyed by the line's concept number PFila
                                ' and its position i; locations with a zero quantity are left out.
                                DatosEntrada.dtDetalleUbicaciones.AddDetalleUbicacionesRow(PFila, i, UbicacionesStock(i).NAlmacen, UbicacionesStock(i).NomAlmacen, _
                                    UbicacionesStock(i).Pasillo, UbicacionesStock(i).Hilera, _
                                    UbicacionesStock(i).Altura, CDbl(UbicacionesStock(i).Cantidad), UbicacionesStock(i).Bloqueo)


                            End If
                        Next
                    End If
                End If
            End If

        Next

        ' Saves the last group. Here a failure only shows a message, and the form closes either
        ' way.
        If NPedido <> "" And Pedidos.Rows.Count > 0 And HayLineas Then
            If Not GuardarAlbaranEntrada(DatosEntrada, Pedidos) Then
                MsgBox("Error Guardando Albaranes de Entrada. Revise los albaranes de entradas creados", MsgBoxStyle.Critical)
            End If

        End If

        Me.Close()

    End Sub

    ''' <summary>
    ''' Looks the scanned code up in either barcode column of StockArticulos and takes the first
    ''' match. It then finds the matching grid line and opens its quantity dialog.
    ''' </summary>
    Private Sub CompruebaCodigo(ByVal cod As String)
        Dim dts As DataSet, REcibe As Integer
        Dim Encontrado As Boolean = False
        REcibe = 0
        ConsultaSQL("Select StockArticulos.NArticulo,StockArticulos.Talla,StockArticulos.Color,Articulos.Referencia,Articulos.Nombre As Articulo from StockArticulos LEFT OUTER JOIN Articulos ON Articulos.NArticulo=StockArticulos.NArticulo Where CodBarras='" & Replace(cod, "'", "''") & "' or CodBarras2='" & Replace(cod, "'", "''") & "'", dts)
        If dts.Tables(0).Rows.Count > 0 Then
            REcibe = CompruebaArticulo(CStr(ExtraeCampo(dts.Tables(0).Rows(0).Item("NArticulo"), "", "dd/MM/yy")), CStr(ExtraeCampo(dts.Tables(0).Rows(0).Item("Articulo"), "", "dd/MM/yy")), CStr(ExtraeCampo(dts.Tables(0).Rows(0).Item("Talla"), "", "dd/MM/yy")), CStr(ExtraeCampo(dts.Tables(0).Rows(0).Item("Color"), "", "dd/MM/yy")))
            ' A result of -1 means no line matched or the user cancelled the choice.
            If REcibe >= 0 Then ModificarCantidadRecibida(REcibe)
        End If

    End Sub
    ''' <summary>
    ''' Returns the index of the grid line matching article, size and colour (columns 1, 11 and 10),
    ''' or -1 when none matches.
    ''' </summary>
    Private Function CompruebaArticulo(ByVal NArticulo As String, ByVal Articulo As String, ByVal Talla As String, ByVal Color As String) As Integer
        Dim Fila As Integer = -1
        Dim Item As New ListViewItem
        Dim NPedidosEnOrden(10) As Pedido
        Dim Cont As Integer = 0
        Dim form As New dlgSelecionarPedido
        form.Owner = Me
        form.Tabla.Items.Clear()

        For Each Item In Tabla.Items
            ' Every match is listed in the selection dialog, and Fila keeps the last match found.
            If Item.SubItems(1).Text = NArticulo And Item.SubItems(11).Text = Talla And Item.SubItems(10).Text = Color Then
                Fila = Item.Index

                ' mostrar ventana
                Dim lwitem As New ListViewItem
                ' Each listed row shows column 20, the grid index, the ordered quantity and column
                ' 23, so the dialog can return the chosen grid index as Linea.
                lwitem.Text = Item.SubItems(20).Text
                lwitem.SubItems.Add(CStr(Item.Index))
                lwitem.SubItems.Add(Item.SubItems(12).Text)
                lwitem.SubItems.Add(Item.SubItems(23).Text)
                ' end mostrar ventana
                form.Tabla.Items.Add(lwitem)
                form.Articulo = Articulo
                form.Talla = Talla
                form.Color = Color
                Cont = Cont + 1
            End If
        Next

        ' With exactly one match, its index is returned without asking. For example, with the same
        ' article in two orders, the user picks one, and cancelling gives -1.
        If Cont > 1 Then
            form.ShowDialog()
            If form.DialogResult = Windows.Forms.DialogResult.OK Then
                Fila = form.Linea
            Else
                Fila = -1
            End If
        End If
        form.Dispose()
        CompruebaArticulo = Fila
    End Function

#End Region
#Region "Interfaz de Datos"

    ''' <summary>
    ''' In PDA mode the quantity button and key legend are shown. Zero widths hide the origin column
    ''' without the production module and the colour and size columns in size/colour-free mode; the
    ''' grid is then filled.
    ''' </summary>
    Private Sub frmIndicarArticulosRecibidos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        If ModoPda2 Then
            btnCantidad.Visible = True
            lbFunc.Text = "[E] Continuar - [S] Salir"
        End If
        If Not moduloProduccion Then
            Tabla.Columns(0).Width = 0
        End If
        If moduloSinTallaColor Then
            Tabla.Columns(10).Width = 0
            Tabla.Columns(11).Width = 0
        End If
        GenerarTabla()
    End Sub

    ''' <summary>
    ''' Fills the grid from the detail rows built by clsAlbaranEntrada from dtPedidos, inserting a
    ''' "PROVEEDOR:" heading row before each change of supplier.
    ''' </summary>
    Private Sub GenerarTabla()
        If dtPedidos.Rows.Count > 0 Then
            Tabla.Items.Clear()

            Dim Albaran As New clsAlbaranEntrada(dtPedidos)
            Dim NPedidoAnterior As String, NProveedor As String
            For Each Row As dsAplicacion.DetalleAlbaranEntradaRow In Albaran.dtDetalleAlbaran
                If NProveedor <> Row.NProveedor Then
                    Dim RowConcepto As dsAplicacion.DetalleAlbaranEntradaRow
                    ' The heading row is detached and only its concept is set before it is
                    ' converted into a grid row.
                    RowConcepto = Albaran.dtDetalleAlbaran.NewRow
                    RowConcepto.Concepto = CStr("PROVEEDOR: " & ExtraeCampo(Row("NombreProveedor"), "", "dd/MM/yy"))
                    Dim ItemConcepto As New ListViewItem
                    AsignarDatosFilaTabla(RowConcepto, ItemConcepto)
                    Tabla.Items.Add(ItemConcepto)
                    ' This steel blue is always replaced by one of the colours chosen just below.
                    Tabla.Items(Tabla.Items.Count - 1).BackColor = Color.LightSteelBlue
                    NProveedor = Row.NProveedor
                    ' The heading row also updates NPedidoAnterior, so the first line after a
                    ' heading is coloured as a continuation of the same order.
                    If NPedidoAnterior <> Row.NPedido Then
                        ItemConcepto.BackColor = Color.Gainsboro
                        NPedidoAnterior = Row.NPedido
                    ElseIf ExtraeCampo(Row("NArticulo"), 0, "dd/MM/yy") > 0 Then
                        ItemConcepto.BackColor = Color.LightCoral
                    Else
                        ItemConcepto.BackColor = Color.Gainsboro
                    End If
                End If

                Dim item As New ListViewItem
                AsignarDatosFilaTabla(Row, item)

                Tabla.Items.Add(item)
                Tabla.Items(Tabla.Items.Count - 1).BackColor = Color.LightSteelBlue

                ' The first row of a new order is grey; later rows of the same order are coral
                ' when they carry an article and grey otherwise.
                If NPedidoAnterior <> Row.NPedido Then
                    item.BackColor = Color.Gainsboro
                    NPedidoAnterior = Row.NPedido
                ElseIf ExtraeCampo(Row("NArticulo"), 0, "dd/MM/yy") > 0 Then
                    item.BackColor = Color.LightCoral
                Else
                    item.BackColor = Color.Gainsboro
                End If

            Next Row
        End If

    End Sub


    ''' <summary>
    ''' Writes a detail row into a grid row. The resulting column positions (13 received, 20 order,
    ''' 22 supplier number, 23 supplier name) are what every literal index in this form relies on.
    ''' </summary>
    Private Sub AsignarDatosFilaTabla(ByRef Row As dsAplicacion.DetalleAlbaranEntradaRow, ByRef FilaGrid As ListViewItem)
        FilaGrid.Text = Row.NombreOrigen
        ' For origin 2 the article number is zero-padded to four digits, for example 7 becomes
        ' "0007".
        Dim NArticulo As String = IIf(Row.Origen = 2, CStr(Row.NArticulo).PadLeft(4, "0"c), CStr(Row.NArticulo))
        FilaGrid.SubItems.Add(NArticulo)
        FilaGrid.SubItems.Add(Row.Referencia)
        FilaGrid.SubItems.Add(Row.CodBarras)
        FilaGrid.SubItems.Add(Row.CodBarras2)
        FilaGrid.SubItems.Add(Row.ReferenciaCliente)
        FilaGrid.SubItems.Add(Row.CodBarrasCliente)
        FilaGrid.SubItems.Add(Row.ReferenciaProveedor)
        FilaGrid.SubItems.Add(Row.CodBarrasProveedor)
        FilaGrid.SubItems.Add(Row.Concepto)
        FilaGrid.SubItems.Add(Row.Color)
        FilaGrid.SubItems.Add(Row.Talla)
        ' A zero ordered quantity is shown as blank.
        FilaGrid.SubItems.Add(IIf(Row.Cantidad = 0, "", Row.Cantidad))
        ' Column 13, the received quantity, always starts empty and is filled only by the dialog
        ' or RecibirPendiente.
        FilaGrid.SubItems.Add("")
        FilaGrid.SubItems.Add(Row.NMedida)
        FilaGrid.SubItems.Add(Row.CantidadMedida.ToString())
        FilaGrid.SubItems.Add(Row.Precio.ToString(Aplicacion.Decimales.DecimCompra))
        FilaGrid.SubItems.Add(Row.Dto)
        FilaGrid.SubItems.Add(Row.Importe.ToString(Aplicacion.Decimales.DecimCompra))
        FilaGrid.SubItems.Add(Row.NombreTipoIva)
        FilaGrid.SubItems.Add(Row.NPedido)
        FilaGrid.SubItems.Add("")
        FilaGrid.SubItems.Add(Row.NProveedor)
        FilaGrid.SubItems.Add(Row.NombreProveedor)
    End Sub

    ''' <summary>
    ''' Reverse of AsignarDatosFilaTabla: it rebuilds a detail row from a grid row, turning names
    ''' back into the origin and tax numbers.
    ''' </summary>
    Private Function AsignarDatosTablaFila(ByRef FilaGrid As ListViewItem) As dsAplicacion.DetalleAlbaranEntradaRow
        Dim dtDetAlb As New dsAplicacion.DetalleAlbaranEntradaDataTable
        ' The row comes from a throwaway table and is never added to it, so callers must copy it
        ' into their own table.
        Dim Row As dsAplicacion.DetalleAlbaranEntradaRow = dtDetAlb.NewDetalleAlbaranEntradaRow
        Row.NombreOrigen = FilaGrid.SubItems(0).Text
        Row.Origen = CInt(clsAlbaranEntrada.NumeroOrigenArticulo(FilaGrid.SubItems(0).Text))
        Row.NArticulo = TextoNumerico(FilaGrid.SubItems(1).Text, Nothing, -1, False)
        Row.Referencia = FilaGrid.SubItems(2).Text
        Row.CodBarras = FilaGrid.SubItems(3).Text
        Row.CodBarras2 = FilaGrid.SubItems(4).Text
        Row.ReferenciaCliente = FilaGrid.SubItems(5).Text
        Row.CodBarrasCliente = FilaGrid.SubItems(6).Text
        Row.ReferenciaProveedor = FilaGrid.SubItems(7).Text
        Row.CodBarrasProveedor = FilaGrid.SubItems(8).Text
        Row.Concepto = FilaGrid.SubItems(9).Text
        Row.Color = FilaGrid.SubItems(10).Text
        Row.Talla = FilaGrid.SubItems(11).Text
        ' The quantity saved is the received one from column 13, not the ordered one from column
        ' 12.
        Row.Cantidad = TextoNumerico(FilaGrid.SubItems(13).Text, "0", -1, False)
        Row.NMedida = FilaGrid.SubItems(14).Text
        Row.CantidadMedida = TextoNumerico(FilaGrid.SubItems(15).Text, "0", -1, False)
        Row.Precio = TextoNumerico(FilaGrid.SubItems(16).Text, "0", -1, False)
        Row.Dto = TextoNumerico(FilaGrid.SubItems(17).Text, "0", -1, False)
        Row.Importe = TextoNumerico(FilaGrid.SubItems(18).Text, "0", -1, False)
        Row.NombreTipoIva = FilaGrid.SubItems(19).Text
        Row.NTipoIva = NumeroTipoIva(FilaGrid.SubItems(19).Text)
        Row.NPedido = FilaGrid.SubItems(20).Text
        Row.NProveedor = FilaGrid.SubItems(22).Text
        Row.NombreProveedor = FilaGrid.SubItems(23).Text

        AsignarDatosTablaFila = Row
    End Function

#End Region
#Region "Controles"

#Region "Tabla"

    ''' <summary>
    ''' Fires after a pause in typing and drops any unfinished scan.
    ''' </summary>
    Private Sub tmrBorrado_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBorrado.Tick
        tmrBorrado.Enabled = False
        buffer = ""
        LeyendoCodigo = False
    End Sub

#End Region

    Private Sub lbFunc_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbFunc.ParentChanged

    End Sub


    ''' <summary>
    ''' Shows the selected line's concept, colour, size, order and supplier name.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedIndices.Count > 0 Then
            Dim Texto As String
            Texto = "Art.:" & Tabla.Items(Tabla.SelectedIndices(0)).SubItems(9).Text & " " & Tabla.Items(Tabla.SelectedIndices(0)).SubItems(10).Text & " " & Tabla.Items(Tabla.SelectedIndices(0)).SubItems(11).Text & vbNewLine & _
            "Pedido: " & Tabla.Items(Tabla.SelectedIndices(0)).SubItems(20).Text & " " & "Proveedor: " & Tabla.Items(Tabla.SelectedIndices(0)).SubItems(23).Text
            lbInfo.Text = Texto
        End If
    End Sub

    ''' <summary>
    ''' Same action as the keypad minus key outside PDA mode.
    ''' </summary>
    Private Sub btnRecibir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecibir.Click

        RecibirPendiente()
    End Sub

    ''' <summary>
    ''' PDA-mode counterpart of pressing Enter on a grid line.
    ''' </summary>
    Private Sub btnCantidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCantidad.Click
        If Tabla.SelectedIndices.Count <= 0 Then Exit Sub
        ModificarCantidadRecibida(Tabla.SelectedIndices(0))
    End Sub

#Region "Estructuras"
    ''' <summary>
    ''' Order number, quantity and supplier grouped together; used as the element type of a local
    ''' array in CompruebaArticulo.
    ''' </summary>
    Public Structure Pedido
        Dim NPedido As String
        Dim Cantidad As Decimal
        Dim Proveedor As String
    End Structure
#End Region

#End Region

End Class
