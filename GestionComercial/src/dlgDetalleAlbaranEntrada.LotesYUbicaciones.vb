Partial Public Class dlgDetalleAlbaranEntrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles clicks on the lot and location columns. Lots can be chosen only for lines whose raw
    ''' material or item has lot control. Locations spread the line's quantity over warehouse
    ''' places. Both dialogs need the note to be in edit mode and the line quantity to be non-zero.
    ''' </summary>
    Private Sub dgConceptos_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellClick

        ' A click on the header row gives a negative row index and is ignored.
        If e.RowIndex >= 0 Then
            ' When the note is not being edited, a click on the lot column does nothing, with no
            ' message. A click on the location column shows a message instead.
            If e.ColumnIndex = cBuscadorNLote.Index Then
                'Permitimos que se pueda acceder a la ventana de lotes si está siendo editado=creación/modificación de un albarán
                'De este modo evitamos que se pueda acceder a la ventana cuando se visualiza un albarán ya confirmado
                If editando = True Then
                    Dim CantidadLinea As Decimal = TextoNumerico(dgConceptos.Rows(e.RowIndex).Cells(cCantidad.Name).Value)

                    'Asignamos el origen actual en un string
                    Dim strOrigen As String = ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text)

                    ' A quantity of zero blocks the dialog, because there is nothing to assign a
                    ' lot to.
                    If CantidadLinea <> 0 Then
                        Select Case strOrigen
                            Case "Mat. Prima"
                                ' The row's Tag, not a cell, holds the raw material number.
                                Dim NMateriaPrimaSeleccionada As String = dgConceptos.Rows(e.RowIndex).Tag
                                Dim strColor As String = dgConceptos.Rows(e.RowIndex).Cells(cColor.Name).Value
                                Dim NLote As String = dgConceptos.Rows(e.RowIndex).Cells(cNLote.Name).Value

                                Dim objMateriaPrima As New clsDatosMateriaPrima

                                objMateriaPrima.CargarDatosDesdeColumna(NMateriaPrimaSeleccionada, clsDatosMateriaPrima.ColumnasDatos.NMateriaPrima, clsDatosMateriaPrima.TiposBusquedas.Identica, strColor)

                                ' When the raw material is not found, no dialog and no message are
                                ' shown, unlike the other checks.
                                If objMateriaPrima.NMateriaPrima > 0 Then  'Si la materia seleccionada no existe no mostramos la ventana de lotes
                                    'Comprobamos si la materia prima tiene activado el control de lotes
                                    If objMateriaPrima.ControlLotes = True Then
                                        'Llamamos a la ventana de lotes de materia prima
                                        If editando = True Then
                                            Dim dlg As New dlgSeleccionLoteLineaAlbaranMP
                                            dlg.Owner = Me
                                            dlg.NMateriaPrima = NMateriaPrimaSeleccionada
                                            dlg.Color = strColor
                                            dlg.MateriaPrima = objMateriaPrima.Nombre
                                            dlg.Cantidad = CantidadLinea
                                            ' Only OK writes the chosen lot. Cancelling leaves the
                                            ' line's lot unchanged.
                                            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                                                dgConceptos.Rows(e.RowIndex).Cells(cNLote.Name).Value = dlg.NLote
                                                ' The row is validated again because its lot has
                                                ' changed.
                                                ValidarDatosFila(e.RowIndex)
                                            End If
                                        Else
                                            MsgBox("La ventana de lotes solo es accesible si se está creando o modificando un albarán.", vbInformation)
                                        End If
                                    Else
                                        MsgBox("La Materia Prima actual no tiene activado el control de lotes.", vbInformation)
                                    End If
                                End If

                            ' Any origin other than exactly "Mat. Prima" is handled as an item.
                            Case Else
                                ' The row's Tag, not a cell, holds the item number.
                                Dim NArticuloSeleccionado As String = dgConceptos.Rows(e.RowIndex).Tag
                                Dim strTalla As String = dgConceptos.Rows(e.RowIndex).Cells(cTalla.Name).Value
                                Dim strColor As String = dgConceptos.Rows(e.RowIndex).Cells(cColor.Name).Value
                                Dim NLote As String = dgConceptos.Rows(e.RowIndex).Cells(cNLote.Name).Value
                                Dim NMedida As String = dgConceptos.Rows(e.RowIndex).Cells(CMedida.Name).Value

                                Dim objArticulo As New clsDatosArticulo
                                'Comprobamos si el artículo actual tiene activado el control de lotes
                                objArticulo.CargarDatosDesdeColumna(NArticuloSeleccionado, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, strTalla, strColor, NMedida)

                                If objArticulo.ControlLotes = True Then
                                    'Llamamos a la ventana de lotes de artículos
                                    If editando = True Then
                                        Dim dlg As New dlgSeleccionLoteLineaAlbaran
                                        dlg.Owner = Me
                                        dlg.NArticulo = NArticuloSeleccionado
                                        dlg.Talla = strTalla
                                        dlg.Color = strColor
                                        dlg.Articulo = objArticulo.Nombre
                                        dlg.NMedida = NMedida
                                        dlg.Cantidad = CantidadLinea
                                        ' Only OK writes the chosen lot. Cancelling leaves the
                                        ' line's lot unchanged.
                                        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                                            dgConceptos.Rows(e.RowIndex).Cells(cNLote.Name).Value = dlg.NLote
                                            ValidarDatosFila(e.RowIndex)
                                        End If
                                    Else
                                        MsgBox("La ventana de lotes solo es accesible si se está creando o modificando un albarán.", vbInformation)
                                    End If
                                Else
                                    MsgBox("El artículo actual no tiene activado el control de lotes.", vbInformation)
                                End If
                        End Select
                    Else
                        MsgBox("No se puede mostrar la ventana de lotes. La cantidad especificada en esta linea es igual a cero.", vbInformation)
                    End If
                End If
            ElseIf e.ColumnIndex = cUbicacionesStock.Index Then
                'Permitimos que se pueda acceder a la ventana de ubicaciones si está siendo editado=creación/modificación de un albarán
                'De este modo evitamos que se pueda acceder a la ventana cuando se visualiza un albarán ya confirmado
                If editando = True Then
                    Dim CantidadAAsignar As Decimal = TextoNumerico(dgConceptos.Rows(e.RowIndex).Cells(cCantidad.Name).Value)

                    'Asignamos el origen actual en un string
                    Dim strOrigen As String = ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text)

                    If CantidadAAsignar <> 0 Then

                        Select Case strOrigen
                            Case "Mat. Prima" 'Ventana de ubicaciones para la materia prima
                                Dim NMateriaPrimaSeleccionada As String = dgConceptos.Rows(e.RowIndex).Tag
                                Dim strColor As String = dgConceptos.Rows(e.RowIndex).Cells(cColor.Name).Value
                                Dim NLote As String = dgConceptos.Rows(e.RowIndex).Cells(cNLote.Name).Value
                                Dim NMedida As String = dgConceptos.Rows(e.RowIndex).Cells(CMedida.Name).Value

                                Dim objMateriaPrima As New clsDatosMateriaPrima
                                ' This object is only used for its lot-control flag. Whether the
                                ' raw material exists is decided separately by the combination
                                ' check.
                                objMateriaPrima.CargarDatosDesdeColumna(NMateriaPrimaSeleccionada, clsDatosMateriaPrima.ColumnasDatos.NMateriaPrima, clsDatosMateriaPrima.TiposBusquedas.Identica, strColor)

                                'Mostramos la ventana de ubicaciones si la materia prima proporcionada existe
                                If clsMateriasPrimas.ExisteCombinacion(NMateriaPrimaSeleccionada, strColor) Then

                                    'Creamos un nuevo objeto de ventana de ubicaciones
                                    Dim dlg As New dlgUbicacionesLineaAlbaran
                                    dlg.Owner = Me

                                    dlg.TipoAlbaran = dlgUbicacionesLineaAlbaran.TipAlbaran.Compra

                                    'Detectamos si estamos modificando un albarán o creando uno nuevo
                                    If ModificarAlbaran Then
                                        dlg.NAlbaranAnt = NAlbaran
                                    Else
                                        'Al llamar a este procedimiento desde un albarán nuevo asignamos un string vacio
                                        dlg.NAlbaranAnt = ""
                                    End If

                                    'Indicamos el tipo de ventana de ubicaciones
                                    dlg.Origen = dlgUbicacionesLineaAlbaran.TipOrigen.MateriaPrima

                                    'Especificamos los datos de la referencia y el artículo
                                    dlg.lbArticulo.Text = dgConceptos.Rows(e.RowIndex).Cells(cReferencia.Name).Value & " - " & dgConceptos.Rows(e.RowIndex).Cells(cArticulo.Name).Value

                                    'Especificamos la cantidad a asignar y a recuperar en la ventana 
                                    'En albaranes de compra, salida por producción y recepciones de OF la cantidad a asignar y la cantidad en albarán son iguales 
                                    dlg.lbCantidadAAsignar.Text = CantidadAAsignar

                                    dlg.lbColor.Text = strColor
                                    dlg.lbNMedida.Text = NMedida
                                    dlg.lbNLote.Text = NLote

                                    dlg.NArticulo = NMateriaPrimaSeleccionada
                                    dlg.ControlLotes = objMateriaPrima.ControlLotes
                                    dlg.NLote = NLote
                                    dlg.Color = strColor
                                    ' Raw-material lines always use a measure quantity of 1, so
                                    ' this branch does no unit conversion. The saved locations at
                                    ' the end of this branch use the same 1.
                                    dlg.CantidadMedida = 1
                                    dlg.CantidadAlbaran = CantidadAAsignar

                                    ' Saved locations are reloaded only when the cell's Tag
                                    ' already holds them. Otherwise the dialog opens with an empty
                                    ' grid, and no stock is queried.
                                    If dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag Is Nothing = False Then
                                        Dim dt As DataTable = clsMateriasPrimas.CargarUbicacionesStockDisponible(NMateriaPrimaSeleccionada, "", strColor, NLote, "", clsMateriasPrimas.TiposOrdenUbicaciones.ConfigEntradasAlmacen, True, Nothing, True)

                                        'Antes de cargar el datagrid hemos de restaurar los cantidades del propio albarán en el stock para el artículo actual 
                                        Dim dtCantidades As New DataTable
                                        ' This query runs only for a note being modified, because
                                        ' a new note has nothing saved yet. In that case the table
                                        ' stays empty and the own-quantity subtraction below never
                                        ' runs. The quantities are grouped per article and
                                        ' location across the whole note, not per line. Doubling
                                        ' quotes keeps a note number that contains an apostrophe
                                        ' from ending the SQL literal early.
                                        If ModificarAlbaran Then ConsultaSQL("Select DetalleAlbaranEntrada.NArticulo,DetalleAlbaranEntradaUbicaciones.NAlmacen,DetalleAlbaranEntradaUbicaciones.NPasillo,DetalleAlbaranEntradaUbicaciones.Hilera,DetalleAlbaranEntradaUbicaciones.Altura,SUM(DetalleAlbaranEntradaUbicaciones.Cantidad) AS Cantidad FROM DetalleAlbaranEntrada INNER JOIN DetalleAlbaranEntradaUbicaciones ON DetalleAlbaranEntrada.NAlbaran = DetalleAlbaranEntradaUbicaciones.NAlbaran AND DetalleAlbaranEntrada.NConcepto = DetalleAlbaranEntradaUbicaciones.NConcepto WHERE DetalleAlbaranEntrada.NAlbaran='" & Replace(NAlbaran, "'", "''") & "' AND DetalleAlbaranEntrada.Origen='2' GROUP BY DetalleAlbaranEntrada.NArticulo,DetalleAlbaranEntradaUbicaciones.NAlmacen,DetalleAlbaranEntradaUbicaciones.NPasillo,DetalleAlbaranEntradaUbicaciones.Hilera,DetalleAlbaranEntradaUbicaciones.Altura", dtCantidades)
                                        'En primer lugar creamos un nuevo objeto dataview para filtrar el datatable obtenido
                                        Dim dvw As New DataView(dt)
                                        'Para la correcta restauración de stock obtenemos las cantidades del propio albarán
                                        Dim dvDLAE As New DataView(dtCantidades)

                                        'Recorremos la secuencia de ubicaciones para la línea de albarán actual y cargamos el datagrid
                                        Dim StockGlobal As Decimal = 0
                                        ' The location cell's Tag holds this line's location
                                        ' distribution as an array, and that array is rewritten
                                        ' when the dialog closes with OK.
                                        Dim UbicacionesLinea As clsAlbaranEntrada.strUbicacionStock() = CType(dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag, clsAlbaranEntrada.strUbicacionStock())
                                        For Ubic As Integer = 0 To UbicacionesLinea.GetLength(0) - 1
                                            ' The reset is needed because the variable is reused
                                            ' across locations. Without it, a location with no
                                            ' stock row would show the previous location's stock.
                                            ' After the subtraction below, the shown stock can go
                                            ' below zero.
                                            StockGlobal = 0
                                            'Obtenemos el stock para cada ubicación 
                                            dvw.RowFilter = "NAlmacen='" & Replace(UbicacionesLinea(Ubic).NAlmacen, "'", "''") & "' AND NPasillo='" & UbicacionesLinea(Ubic).Pasillo & "' AND Hilera='" & UbicacionesLinea(Ubic).Hilera & "' AND Altura='" & UbicacionesLinea(Ubic).Altura & "'"
                                            'No obtenemos las cantidades de una ubicación del propio albarán
                                            If ModificarAlbaran Then dvDLAE.RowFilter = "NArticulo='" & Replace(NMateriaPrimaSeleccionada, "'", "''") & "' AND NAlmacen='" & Replace(UbicacionesLinea(Ubic).NAlmacen, "'", "''") & "' AND NPasillo='" & UbicacionesLinea(Ubic).Pasillo & "' AND Hilera='" & UbicacionesLinea(Ubic).Hilera & "' AND Altura='" & UbicacionesLinea(Ubic).Altura & "'"

                                            ' Each saved location becomes one grid row, in the
                                            ' stored order.
                                            Dim indDtgrid As Integer = dlg.dgUbicaciones.Rows.Add
                                            With dlg.dgUbicaciones.Rows(indDtgrid)
                                                'Las primeras columnas contendrán información referente a la ubicación completa
                                                .Cells(dlg.cNAlmacen.Index).Value = UbicacionesLinea(Ubic).NAlmacen
                                                .Cells(dlg.cNomAlmacen.Index).Value = UbicacionesLinea(Ubic).NomAlmacen
                                                .Cells(dlg.cPasillo.Index).Value = UbicacionesLinea(Ubic).Pasillo
                                                .Cells(dlg.cHilera.Index).Value = UbicacionesLinea(Ubic).Hilera
                                                .Cells(dlg.cAltura.Index).Value = UbicacionesLinea(Ubic).Altura
                                                'La columna de stock contendrá el stock global o total
                                                If dvw.Count > 0 Then StockGlobal = ExtraeCampo(dvw.Item(0)("Cantidad"), 0)
                                                'Si disponemos de cantidades del propio albarán las restamos al stock disponible para la correcta restauración
                                                If dvDLAE.Count > 0 Then
                                                    For Each Drw As DataRowView In dvDLAE
                                                        ' No measure factor is applied here. That matches
                                                        ' the fixed measure quantity of 1 used for raw
                                                        ' materials, so stock and the note's own quantities
                                                        ' are in the same unit.
                                                        StockGlobal -= CDec(ExtraeCampo(Drw.Item("Cantidad"), 0))
                                                    Next
                                                End If
                                                .Cells(dlg.cStock.Index).Value = StockGlobal
                                                'La columna de cantidad contendrá la cantidad asignada a la ubicación en particular
                                                .Cells(dlg.cCantidad.Index).Value = UbicacionesLinea(Ubic).Cantidad
                                                'Cargamos la medida para las cantidades del mismo
                                                .Cells(dlg.cNMedida.Index).Value = dlg.NMedida
                                                'La última columna se usará para almacenar el parámetro booleano de bloqueo
                                                .Cells(dlg.cBloqueo.Index).Value = UbicacionesLinea(Ubic).Bloqueo
                                            End With
                                        Next
                                    End If

                                    'Llamamos a la nueva ventana de ubicaciones
                                    If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                                        'Comprobamos si se ha especificado alguna ubicación en el grid
                                        If dlg.dgUbicaciones.Rows.Count > 0 Then
                                            'Aprovechamos el grid de resultado para cargar el tag del concepto actual
                                            'No obstante comprobamos aquellas que tengan cantidad diferente de cero
                                            Dim Contador As Integer = 0
                                            Dim UbIcAlbaranEntrada() As clsAlbaranEntrada.strUbicacionStock
                                            For Each DtgrRdo As DataGridViewRow In dlg.dgUbicaciones.Rows
                                                ' Rows left at zero are dropped. Clearing a
                                                ' location's quantity removes that location from the
                                                ' line.
                                                If TextoNumerico(DtgrRdo.Cells(dlg.cCantidad.Index).Value) <> 0 Then
                                                    ' The array is created only when the first row with
                                                    ' a non-zero quantity appears. If every row is zero
                                                    ' it stays Nothing, so the line ends up with no
                                                    ' locations, the same as an empty grid.
                                                    If UbIcAlbaranEntrada Is Nothing Then
                                                        ReDim UbIcAlbaranEntrada(0)
                                                    Else
                                                        ' This grows the array by one: the new upper bound
                                                        ' equals the old length. For example, a length of 2
                                                        ' becomes 3, and the new slot at index 2 is filled
                                                        ' below.
                                                        ReDim Preserve UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0))
                                                    End If
                                                    ' For raw materials the article field holds the raw
                                                    ' material number, and the size is always empty.
                                                    UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0) - 1).NArticulo = NMateriaPrimaSeleccionada
                                                    UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0) - 1).Talla = ""
                                                    UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0) - 1).Color = strColor
                                                    UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0) - 1).NLote = NLote
                                                    UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0) - 1).NMedida = NMedida
                                                    UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0) - 1).CantidadMedida = 1
                                                    UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0) - 1).NAlmacen = DtgrRdo.Cells(dlg.cNAlmacen.Index).Value
                                                    UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0) - 1).NomAlmacen = DtgrRdo.Cells(dlg.cNomAlmacen.Index).Value
                                                    UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0) - 1).Pasillo = DtgrRdo.Cells(dlg.cPasillo.Index).Value
                                                    UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0) - 1).Hilera = DtgrRdo.Cells(dlg.cHilera.Index).Value
                                                    UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0) - 1).Altura = DtgrRdo.Cells(dlg.cAltura.Index).Value
                                                    UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0) - 1).Cantidad = TextoNumerico(DtgrRdo.Cells(dlg.cCantidad.Index).Value)
                                                    UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0) - 1).Bloqueo = DtgrRdo.Cells(dlg.cBloqueo.Index).Value
                                                End If
                                            Next

                                            ' The Tag is replaced as a whole array. Locations that
                                            ' are not in the new array are no longer on the line.
                                            dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag = Nothing
                                            dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag = UbIcAlbaranEntrada
                                        Else
                                            ' An empty grid after OK removes all locations from
                                            ' the line.
                                            dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag = Nothing
                                        End If
                                    End If

                                    ' This runs whether the dialog was accepted or cancelled.
                                    ValidarDatosFila(e.RowIndex)

                                Else
                                    MsgBox("No se puede mostrar la ventana de ubicaciones. No existe el artículo o la medida especificada en esta linea.", vbInformation)
                                End If

                            Case Else 'Ventana de ubicaciones para el resto de articulos
                                Dim NArticuloSeleccionado As String = dgConceptos.Rows(e.RowIndex).Tag
                                Dim strTalla As String = dgConceptos.Rows(e.RowIndex).Cells(cTalla.Name).Value
                                Dim strColor As String = dgConceptos.Rows(e.RowIndex).Cells(cColor.Name).Value
                                Dim NLote As String = dgConceptos.Rows(e.RowIndex).Cells(cNLote.Name).Value
                                Dim NMedida As String = dgConceptos.Rows(e.RowIndex).Cells(CMedida.Name).Value

                                'Antes de mostrar la ventana de ubicaciones obtenemos la cantidad de medida especificada
                                Dim CantidadMedidaEsp As Decimal = TextoNumerico(dgConceptos.Rows(e.RowIndex).Cells(cCantidadMedida.Name).Value, "1")
                                Dim objArticulo As New clsDatosArticulo
                                objArticulo.CargarDatosDesdeColumna(NArticuloSeleccionado, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, strTalla, strColor, NMedida)

                                'Mostramos la ventana de ubicaciones si el artículo y la medida proporcionados existen
                                If clsDatosArticulo.ExisteMedida(NArticuloSeleccionado, strTalla, strColor, NMedida) Then

                                    'Creamos un nuevo objeto de ventana de ubicaciones
                                    Dim dlg As New dlgUbicacionesLineaAlbaran
                                    dlg.Owner = Me

                                    'Detectamos si estamos modificando un albarán o creando uno nuevo
                                    If ModificarAlbaran Then
                                        dlg.NAlbaranAnt = NAlbaran
                                    Else
                                        'Al llamar a este procedimiento desde un albarán nuevo asignamos un string vacio
                                        dlg.NAlbaranAnt = ""
                                    End If

                                    'Indicamos el tipo de ventana de ubicaciones
                                    dlg.TipoAlbaran = dlgUbicacionesLineaAlbaran.TipAlbaran.Compra
                                    dlg.Origen = dlgUbicacionesLineaAlbaran.TipOrigen.Articulo

                                    'Especificamos los datos de la referencia y el artículo
                                    dlg.lbArticulo.Text = dgConceptos.Rows(e.RowIndex).Cells(cReferencia.Name).Value & " - " & dgConceptos.Rows(e.RowIndex).Cells(cArticulo.Name).Value
                                    dlg.lbTalla.Text = strTalla
                                    dlg.lbColor.Text = strColor
                                    dlg.lbNLote.Text = NLote
                                    dlg.lbNMedida.Text = NMedida

                                    'Especificamos la cantidad a asignar y a recuperar en la ventana 
                                    dlg.lbCantidadAAsignar.Text = CantidadAAsignar

                                    dlg.NArticulo = NArticuloSeleccionado
                                    dlg.Talla = strTalla
                                    dlg.Color = strColor
                                    dlg.NLote = NLote
                                    dlg.NMedida = NMedida
                                    ' The line's own measure quantity goes to the dialog and is
                                    ' stored on every location saved below. This way the stock is
                                    ' shown in the unit the line was bought in.
                                    dlg.CantidadMedida = CantidadMedidaEsp
                                    'Para el caso de la compra puede que trabajemos con un tipo de unidad diferente a la unidad base del artículo. Por este motivo la cantidad a mostrar será la cantidad del albarán y la medida
                                    'utilizada, es decir la que figura en la linea del albarán
                                    dlg.CantidadAlbaran = CantidadAAsignar
                                    dlg.ControlLotes = objArticulo.ControlLotes
                                    If dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag Is Nothing = False Then
                                        Dim dt As DataTable = clsDatosArticulo.CargarUbicacionesStockDisponible(NArticuloSeleccionado, strTalla, strColor, NLote, "", clsDatosArticulo.TiposOrdenUbicaciones.ConfigEntradasAlmacen, True, Nothing, True)

                                        'Antes de cargar el datagrid hemos de restaurar los cantidades del propio albarán en el stock para el artículo actual 
                                        Dim dtCantidades As New DataTable
                                        ' The grouping also splits by colour, lot, size and
                                        ' measure, so the filter below can pick out this exact
                                        ' variant. The join to Articulos only keeps rows whose
                                        ' article exists there. Doubling quotes keeps a note
                                        ' number with an apostrophe from ending the SQL literal
                                        ' early.
                                        If ModificarAlbaran Then ConsultaSQL("Select DetalleAlbaranEntrada.NArticulo,DetalleAlbaranEntrada.Color,DetalleAlbaranEntrada.NLote,DetalleAlbaranEntrada.Talla,DetalleAlbaranEntrada.NMedida,DetalleAlbaranEntrada.CantidadMedida,DetalleAlbaranEntradaUbicaciones.NAlmacen,DetalleAlbaranEntradaUbicaciones.NPasillo,DetalleAlbaranEntradaUbicaciones.Hilera,DetalleAlbaranEntradaUbicaciones.Altura,SUM(DetalleAlbaranEntradaUbicaciones.Cantidad) AS Cantidad FROM DetalleAlbaranEntrada INNER JOIN  DetalleAlbaranEntradaUbicaciones ON DetalleAlbaranEntrada.NAlbaran = DetalleAlbaranEntradaUbicaciones.NAlbaran AND DetalleAlbaranEntrada.NConcepto = DetalleAlbaranEntradaUbicaciones.NConcepto INNER JOIN Articulos ON DetalleAlbaranEntrada.NArticulo=Articulos.NArticulo WHERE DetalleAlbaranEntrada.NAlbaran='" & Replace(NAlbaran, "'", "''") & "' AND DetalleAlbaranEntrada.Origen='1' GROUP BY DetalleAlbaranEntrada.NArticulo,DetalleAlbaranEntrada.Color,DetalleAlbaranEntrada.NLote,DetalleAlbaranEntrada.Talla,DetalleAlbaranEntrada.NMedida,DetalleAlbaranEntrada.CantidadMedida,DetalleAlbaranEntradaUbicaciones.NAlmacen,DetalleAlbaranEntradaUbicaciones.NPasillo,DetalleAlbaranEntradaUbicaciones.Hilera,DetalleAlbaranEntradaUbicaciones.Altura", dtCantidades)
                                        'En primer lugar creamos un nuevo objeto dataview para filtrar el datatable obtenido
                                        Dim dvw As New DataView(dt)
                                        'Para la correcta restauración de stock obtenemos las cantidades del propio albarán
                                        Dim dvDLAE As New DataView(dtCantidades)

                                        'Recorremos la secuencia de ubicaciones para la línea de albarán actual y cargamos el datagrid
                                        Dim StockGlobal As Decimal = 0
                                        Dim UbicacionesLinea As clsAlbaranEntrada.strUbicacionStock() = CType(dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag, clsAlbaranEntrada.strUbicacionStock())
                                        For Ubic As Integer = 0 To UbicacionesLinea.GetLength(0) - 1
                                            StockGlobal = 0
                                            'Obtenemos el stock para cada ubicación 
                                            dvw.RowFilter = "NLote='" & Replace(NLote, "'", "''") & "' AND NAlmacen='" & Replace(UbicacionesLinea(Ubic).NAlmacen, "'", "''") & "' AND NPasillo='" & UbicacionesLinea(Ubic).Pasillo & "' AND Hilera='" & UbicacionesLinea(Ubic).Hilera & "' AND Altura='" & UbicacionesLinea(Ubic).Altura & "'"
                                            'No obtenemos las cantidades de una ubicación del propio albarán
                                            If ModificarAlbaran Then dvDLAE.RowFilter = "NArticulo='" & Replace(NArticuloSeleccionado, "'", "''") & "' AND Talla='" & Replace(strTalla, "'", "''") & "' AND Color='" & Replace(strColor, "'", "''") & "' AND NLote='" & Replace(NLote, "'", "''") & "' AND NAlmacen='" & Replace(UbicacionesLinea(Ubic).NAlmacen, "'", "''") & "' AND NPasillo='" & UbicacionesLinea(Ubic).Pasillo & "' AND Hilera='" & UbicacionesLinea(Ubic).Hilera & "' AND Altura='" & UbicacionesLinea(Ubic).Altura & "'"

                                            Dim indDtgrid As Integer = dlg.dgUbicaciones.Rows.Add
                                            With dlg.dgUbicaciones.Rows(indDtgrid)
                                                'Las primeras columnas contendrán información referente a la ubicación completa
                                                .Cells(dlg.cNAlmacen.Index).Value = UbicacionesLinea(Ubic).NAlmacen
                                                .Cells(dlg.cNomAlmacen.Index).Value = UbicacionesLinea(Ubic).NomAlmacen
                                                .Cells(dlg.cPasillo.Index).Value = UbicacionesLinea(Ubic).Pasillo
                                                .Cells(dlg.cHilera.Index).Value = UbicacionesLinea(Ubic).Hilera
                                                .Cells(dlg.cAltura.Index).Value = UbicacionesLinea(Ubic).Altura
                                                'La columna de stock contendrá el stock global o total
                                                If dvw.Count > 0 And CantidadMedidaEsp <> 0 Then StockGlobal = ExtraeCampo(dvw.Item(0)("Cantidad"), 0) / CantidadMedidaEsp
                                                'Si disponemos de cantidades del propio albarán las restamos al stock disponible para la correcta restauración
                                                If dvDLAE.Count > 0 And CantidadMedidaEsp <> 0 Then
                                                    For Each Drw As DataRowView In dvDLAE
                                                        ' Each saved row is converted to this line's measure
                                                        ' before it is subtracted: its quantity times its
                                                        ' own measure quantity, divided by this line's. For
                                                        ' example, 3 saved at a measure of 12, with a line
                                                        ' measure of 6, subtracts 3 * 12 / 6 = 6. Several
                                                        ' rows can match one location when the note holds
                                                        ' the same variant under different measures, and
                                                        ' each row uses its own factor.
                                                        StockGlobal -= CDec(ExtraeCampo(Drw.Item("Cantidad"), 0)) * CDec(ExtraeCampo(Drw.Item("CantidadMedida"), 1)) / CantidadMedidaEsp
                                                    Next
                                                End If
                                                .Cells(dlg.cStock.Index).Value = StockGlobal
                                                'La columna de cantidad contendrá la cantidad asignada a la ubicación en particular
                                                .Cells(dlg.cCantidad.Index).Value = UbicacionesLinea(Ubic).Cantidad
                                                'Cargamos la medida para las cantidades del mismo
                                                .Cells(dlg.cNMedida.Index).Value = dlg.NMedida
                                                'La última columna se usará para almacenar el parámetro booleano de bloqueo
                                                .Cells(dlg.cBloqueo.Index).Value = UbicacionesLinea(Ubic).Bloqueo
                                            End With
                                        Next
                                    End If

                                    'Llamamos a la nueva ventana de ubicaciones
                                    If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                                        'Comprobamos si se ha especificado alguna ubicación en el grid
                                        If dlg.dgUbicaciones.Rows.Count > 0 Then
                                            'Aprovechamos el grid de resultado para cargar el tag del concepto actual
                                            'No obstante comprobamos aquellas que tengan cantidad diferente de cero
                                            Dim Contador As Integer = 0
                                            Dim UbIcAlbaranEntrada() As clsAlbaranEntrada.strUbicacionStock
                                            For Each DtgrRdo As DataGridViewRow In dlg.dgUbicaciones.Rows
                                                If TextoNumerico(DtgrRdo.Cells(dlg.cCantidad.Index).Value) <> 0 Then
                                                    If UbIcAlbaranEntrada Is Nothing Then
                                                        ReDim UbIcAlbaranEntrada(0)
                                                    Else
                                                        ReDim Preserve UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0))
                                                    End If
                                                    UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0) - 1).NArticulo = NArticuloSeleccionado
                                                    UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0) - 1).Talla = strTalla
                                                    UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0) - 1).Color = strColor
                                                    UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0) - 1).NLote = NLote
                                                    UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0) - 1).NMedida = NMedida
                                                    UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0) - 1).CantidadMedida = CantidadMedidaEsp
                                                    UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0) - 1).NAlmacen = DtgrRdo.Cells(dlg.cNAlmacen.Index).Value
                                                    UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0) - 1).NomAlmacen = DtgrRdo.Cells(dlg.cNomAlmacen.Index).Value
                                                    UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0) - 1).Pasillo = DtgrRdo.Cells(dlg.cPasillo.Index).Value
                                                    UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0) - 1).Hilera = DtgrRdo.Cells(dlg.cHilera.Index).Value
                                                    UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0) - 1).Altura = DtgrRdo.Cells(dlg.cAltura.Index).Value
                                                    UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0) - 1).Cantidad = TextoNumerico(DtgrRdo.Cells(dlg.cCantidad.Index).Value)
                                                    UbIcAlbaranEntrada(UbIcAlbaranEntrada.GetLength(0) - 1).Bloqueo = DtgrRdo.Cells(dlg.cBloqueo.Index).Value
                                                End If
                                            Next

                                            ' The Tag is replaced as a whole array. Locations that
                                            ' are not in the new array are no longer on the line.
                                            dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag = Nothing
                                            dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag = UbIcAlbaranEntrada
                                        Else
                                            ' An empty grid after OK removes all locations from
                                            ' the line.
                                            dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag = Nothing
                                        End If
                                    End If

                                    ' This runs whether the dialog was accepted or cancelled.
                                    ValidarDatosFila(e.RowIndex)

                                Else
                                    MsgBox("No se puede mostrar la ventana de ubicaciones. No existe el artículo o la medida especificada en esta linea.", vbInformation)
                                End If

                        End Select
                    Else
                        MsgBox("No se puede mostrar la ventana de ubicaciones. La cantidad especificada en esta linea es igual a cero.", MsgBoxStyle.Information)
                    End If
                Else
                    MsgBox("La ventana de ubicaciones solo es accesible si se está creando o modificando un albarán.", MsgBoxStyle.Information)
                End If
            End If
        End If
    End Sub

End Class
