' Handles clicks on the concept grid of an outgoing delivery note and opens one of two modal
' pickers for the clicked line: a lot picker from the lot column, or a stock-location picker from
' the locations column. Each picker first reads the line's quantity and origin. It then takes
' either a raw-material path or an article path, loads the product's data to check lot control,
' and fills the dialog from the row's cells. A chosen lot is written back into the row's lot cell.
' Chosen locations are stored as a strUbicacionStock array in the Tag of the locations cell. The
' form state editando, ModificarAlbaran and NAlbaran decides what is allowed and which earlier
' quantities are taken into account, and ValidarDatosFila is the last call on each path that
' reaches a dialog.
Imports System.Text.RegularExpressions
Imports System.Data.SqlClient

Imports Controles_VB.ControlNavegacion
Imports Controles_VB.ControlBuscador
Imports GestionComercial.ModuloComun
Imports GestionComercial.clsAlbaranSalidaP

Partial Public Class dlgDetalleAlbaranSalidaP
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' RowIndex is negative for the header row, so header clicks are ignored. Only the lot search
    ''' column and the locations column react; clicks on any other column do nothing.
    ''' </summary>
    Private Sub dgConceptos_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgConceptos.CellClick
        'Adquiere los lotes o las ubicaciones adecuados a la linea en la que se ha pulsado
        If e.RowIndex >= 0 Then
            If e.ColumnIndex = cBuscadorNLote.Index Then
                ' In the lot column a click outside edit mode does nothing at all and shows no
                ' message. The locations column below answers the same case with a message.
                If editando Then
                    ' Quantity and origin are read from the clicked row, with the default-origin
                    ' combo text passed to ExtraeCampo as the fallback for the origin.
                    Dim cantidad As Decimal = TextoNumerico(dgConceptos.Rows(e.RowIndex).Cells(cCantidad.Name).Value)
                    Dim origen As String = ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text)

                    ' A zero quantity stops here with a message, so the lot picker is never opened
                    ' for a line that has nothing to allocate.
                    If cantidad <> 0 Then
                        ' Only the exact text "Mat. Prima" takes the raw-material path. Every
                        ' other origin, including an empty one, is handled as an article.
                        Select Case origen
                            Case "Mat. Prima"
                                'obtener valores
                                Dim loteNMateriaPrima As String = dgConceptos.Rows(e.RowIndex).Tag
                                Dim loteColor As String = dgConceptos.Rows(e.RowIndex).Cells(cColor.Name).Value
                                Dim loteNLote As String = dgConceptos.Rows(e.RowIndex).Cells(cNLote.Name).Value
                                Dim datosMP As New clsDatosMateriaPrima
                                ' Loads the raw material by exact number and colour. The
                                ' NMateriaPrima > 0 check right after this is what decides whether
                                ' anything was found; when it fails, no dialog and no message
                                ' appear.
                                datosMP.CargarDatosDesdeColumna(loteNMateriaPrima, clsDatosMateriaPrima.ColumnasDatos.NMateriaPrima, clsDatosMateriaPrima.TiposBusquedas.Identica, loteColor)
                                'abrir cuadro seleccion de lote
                                If datosMP.NMateriaPrima > 0 Then
                                    ' A material without lot control gets an informational message
                                    ' instead of the picker.
                                    If datosMP.ControlLotes Then
                                        If editando Then
                                            ' The picker receives the material key, colour,
                                            ' display name and the line quantity. Only NLote is
                                            ' read back from it.
                                            Dim frm As New dlgSeleccionLoteLineaAlbaranMP
                                            frm.Owner = Me
                                            frm.NMateriaPrima = loteNMateriaPrima
                                            frm.Color = loteColor
                                            frm.MateriaPrima = datosMP.Nombre
                                            frm.Cantidad = cantidad
                                            ' On OK the chosen lot replaces the lot cell.
                                            ' ComprobarUbicacionesArticulo then runs for the new
                                            ' lot, and only after that is the row revalidated. On
                                            ' cancel the row is left unchanged.
                                            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                                                dgConceptos.Rows(e.RowIndex).Cells(cNLote.Name).Value = frm.NLote
                                                ComprobarUbicacionesArticulo(e.RowIndex)
                                                ValidarDatosFila(e.RowIndex)
                                            End If
                                        Else
                                            MsgBox("La ventana de lotes solo es accesible si se está creando o modificando un albarán.", vbInformation)
                                        End If
                                    Else
                                        MsgBox("La Materia Prima actual no tiene activado el control de lotes.", vbInformation)
                                    End If
                                End If
                            ' Article path: size, colour and measure are part of the lookup, so
                            ' the lot is chosen for that exact variant, not just for the article
                            ' number.
                            Case Else
                                'obtener valores
                                Dim loteNArticulo As String = dgConceptos.Rows(e.RowIndex).Tag
                                Dim loteTalla As String = dgConceptos.Rows(e.RowIndex).Cells(cTalla.Name).Value
                                Dim loteColor As String = dgConceptos.Rows(e.RowIndex).Cells(cColor.Name).Value
                                Dim loteNLote As String = dgConceptos.Rows(e.RowIndex).Cells(cNLote.Name).Value
                                Dim loteNMedida As String = dgConceptos.Rows(e.RowIndex).Cells(CMedida.Name).Value
                                Dim datosArticulo As New clsDatosArticulo
                                ' Loads the article variant by exact number together with size,
                                ' colour and measure. Its ControlLotes flag decides whether the
                                ' picker opens.
                                datosArticulo.CargarDatosDesdeColumna(loteNArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, loteTalla, loteColor, loteNMedida)
                                'abrir cuadro seleccion de lote
                                If datosArticulo.ControlLotes Then
                                    If editando Then
                                        ' Same flow as the raw-material picker, with size and
                                        ' measure passed as well so the lots offered match the
                                        ' variant.
                                        Dim frm As New dlgSeleccionLoteLineaAlbaran
                                        frm.Owner = Me
                                        frm.NArticulo = loteNArticulo
                                        frm.Talla = loteTalla
                                        frm.Color = loteColor
                                        frm.Articulo = datosArticulo.Nombre
                                        frm.NMedida = loteNMedida
                                        frm.Cantidad = cantidad
                                        ' As in the raw-material path, the new lot is written
                                        ' before the locations are rechecked and the row is
                                        ' validated.
                                        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                                            dgConceptos.Rows(e.RowIndex).Cells(cNLote.Name).Value = frm.NLote
                                            ComprobarUbicacionesArticulo(e.RowIndex)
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
                ' Unlike the lot column, a click outside edit mode gets an informational message
                ' at the end of this branch.
                If editando Then
                    Dim cantidad As Decimal = TextoNumerico(dgConceptos.Rows(e.RowIndex).Cells(cCantidad.Name).Value)
                    Dim origen As String = ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text)

                    ' A zero quantity again blocks the dialog with a message, before any product
                    ' lookup is done.
                    If cantidad <> 0 Then
                        Select Case origen
                            Case "Mat. Prima"
                                'obtener valores
                                Dim loteNMateriaPrima As String = dgConceptos.Rows(e.RowIndex).Tag
                                Dim loteColor As String = dgConceptos.Rows(e.RowIndex).Cells(cColor.Name).Value
                                Dim loteNLote As String = dgConceptos.Rows(e.RowIndex).Cells(cNLote.Name).Value
                                ' The measure is read for display and for the saved entries. The
                                ' raw-material lookup below uses only number and colour.
                                Dim loteNMedida As String = dgConceptos.Rows(e.RowIndex).Cells(CMedida.Name).Value
                                Dim datosMP As New clsDatosMateriaPrima
                                datosMP.CargarDatosDesdeColumna(loteNMateriaPrima, clsDatosMateriaPrima.ColumnasDatos.NMateriaPrima, clsDatosMateriaPrima.TiposBusquedas.Identica, loteColor)

                                ' When lot control is on, an empty lot cell shows a message and
                                ' leaves the handler. A lot-controlled product therefore never
                                ' reaches the locations dialog without a lot.
                                If datosMP.ControlLotes And datosMP.ControlLotes And loteNLote = "" Then

                                    MsgBox("No se puede mostrar la ventana de ubicaciones. Debe seleccionar un lote válido.", vbInformation)
                                    Exit Sub
                                End If

                                ' The dialog opens only if this material and colour combination
                                ' exists; otherwise a message is shown and the row is not
                                ' revalidated.
                                If clsMateriasPrimas.ExisteCombinacion(loteNMateriaPrima, loteColor) Then
                                    'abrir cuadro ubicaciones
                                    Dim frm As New dlgUbicacionesLineaAlbaran
                                    frm.Owner = Me
                                    ' NAlbaranAnt is set to the current note number only when an
                                    ' existing note is being modified, and to an empty string for
                                    ' a new one.
                                    frm.TipoAlbaran = dlgUbicacionesLineaAlbaran.TipAlbaran.Venta
                                    'datos albaran anterior
                                    If ModificarAlbaran Then
                                        frm.NAlbaranAnt = NAlbaran
                                    Else
                                        frm.NAlbaranAnt = ""
                                    End If
                                    'datos seleccion stock
                                    frm.Origen = dlgUbicacionesLineaAlbaran.TipOrigen.MateriaPrima

                                    'cargar datos al formulario
                                    frm.lbArticulo.Text = dgConceptos.Rows(e.RowIndex).Cells(cReferencia.Name).Value & " - " & dgConceptos.Rows(e.RowIndex).Cells(cArticulo.Name).Value
                                    ' The labels show what is being assigned, and the properties
                                    ' after them are the values the dialog works with.
                                    ' CantidadMedida is fixed at 1 here, so raw-material figures
                                    ' are never scaled by a measure factor.
                                    frm.lbCantidadAAsignar.Text = cantidad
                                    frm.lbColor.Text = loteColor
                                    frm.lbNMedida.Text = loteNMedida
                                    frm.lbNLote.Text = loteNLote
                                    frm.NArticulo = loteNMateriaPrima
                                    frm.ControlLotes = datosMP.ControlLotes
                                    frm.NLote = loteNLote
                                    frm.Color = loteColor
                                    frm.CantidadMedida = 1
                                    frm.CantidadAlbaran = cantidad

                                    ' Saved locations are loaded into the dialog grid only when
                                    ' the cell's Tag already holds an array. With no Tag the
                                    ' dialog starts with an empty grid and none of the stock
                                    ' queries run.
                                    If dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag IsNot Nothing Then


                                        ' CARGAR EN DATAVIEWS ubicaciones stock y ubicaciones de salida en albaranes modificados
                                        Dim tbUbicacionesStock As DataTable = clsMateriasPrimas.CargarUbicacionesStockDisponible(loteNMateriaPrima, "", loteColor, loteNLote, "", clsMateriasPrimas.TiposOrdenUbicaciones.ConfigEntradasAlmacen, True, , True)
                                        ' Stock is fetched once for the material, colour and lot.
                                        ' Each saved location is then matched by filtering a
                                        ' DataView, not by running a query per location.
                                        Dim tbUbicacionesSalida As New DataTable
                                        If ModificarAlbaran Then
                                            ' Sums, for this note only, the quantities already
                                            ' placed per article and location, limited to detail
                                            ' rows with Origen '2'. The note number has its single
                                            ' quotes doubled before it is put into the SQL text.
                                            ConsultaSQL("Select DetalleAlbaranSalidaP.NArticulo,DetalleAlbaranSalidaPUbicaciones.NAlmacen,DetalleAlbaranSalidaPUbicaciones.NPasillo,DetalleAlbaranSalidaPUbicaciones.Hilera,DetalleAlbaranSalidaPUbicaciones.Altura,SUM(DetalleAlbaranSalidaPUbicaciones.Cantidad) AS Cantidad FROM DetalleAlbaranSalidaP INNER JOIN DetalleAlbaranSalidaPUbicaciones ON DetalleAlbaranSalidaP.NAlbaran = DetalleAlbaranSalidaPUbicaciones.NAlbaran AND DetalleAlbaranSalidaP.NConcepto = DetalleAlbaranSalidaPUbicaciones.NConcepto WHERE DetalleAlbaranSalidaP.NAlbaran='" & Replace(NAlbaran, "'", "''") & "' AND DetalleAlbaranSalidaP.Origen='2' GROUP BY DetalleAlbaranSalidaP.NArticulo,DetalleAlbaranSalidaPUbicaciones.NAlmacen,DetalleAlbaranSalidaPUbicaciones.NPasillo,DetalleAlbaranSalidaPUbicaciones.Hilera,DetalleAlbaranSalidaPUbicaciones.Altura", tbUbicacionesSalida)
                                        End If
                                        ' Both views are refiltered on every pass of the loop, and
                                        ' each new RowFilter replaces the previous one.
                                        Dim dvUbicacionesStock As New DataView(tbUbicacionesStock)
                                        Dim dvUbicacionesSalida As New DataView(tbUbicacionesSalida)
                                        Dim Cantidad_stock As Decimal = 0


                                        ' rellenar datagridview con los datos de la linea que se desean modificar si es un albaran de salida
                                        For Each UbicacionSeleccionada As strUbicacionStock In CType(dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag, strUbicacionStock())
                                            'buscar en dataview de ubicaciones y obtener los datos necesarios
                                            Cantidad_stock = 0
                                            ' Raw-material stock is matched on warehouse, aisle,
                                            ' row and height only, because the table was already
                                            ' loaded for this lot. Only the warehouse value has
                                            ' its quotes doubled; aisle, row and height go in as
                                            ' they are.
                                            dvUbicacionesStock.RowFilter = "NAlmacen='" & Replace(UbicacionSeleccionada.NAlmacen, "'", "''") & "' AND NPasillo='" & UbicacionSeleccionada.Pasillo & "' AND Hilera='" & UbicacionSeleccionada.Hilera & "' AND Altura='" & UbicacionSeleccionada.Altura & "'"
                                            If ModificarAlbaran Then
                                                ' The view of this note's quantities is filtered
                                                ' only when modifying. For a new note its table
                                                ' stays empty, so its Count is 0 whatever the
                                                ' filter.
                                                dvUbicacionesSalida.RowFilter = "NArticulo='" & Replace(loteNMateriaPrima, "'", "''") & "' AND NAlmacen='" & Replace(UbicacionSeleccionada.NAlmacen, "'", "''") & "' AND NPasillo='" & UbicacionSeleccionada.Pasillo & "' AND Hilera='" & UbicacionSeleccionada.Hilera & "' AND Altura='" & UbicacionSeleccionada.Altura & "'"
                                            End If
                                            'cargar datagridview
                                            Dim nfila As Integer = frm.dgUbicaciones.Rows.Add
                                            ' Each saved location becomes one dialog row holding
                                            ' its address, the stock shown, the quantity already
                                            ' assigned and its lock flag.
                                            With frm.dgUbicaciones.Rows(nfila)
                                                .Cells(frm.cNAlmacen.Index).Value = UbicacionSeleccionada.NAlmacen
                                                .Cells(frm.cNomAlmacen.Index).Value = UbicacionSeleccionada.NomAlmacen
                                                .Cells(frm.cPasillo.Index).Value = UbicacionSeleccionada.Pasillo
                                                .Cells(frm.cHilera.Index).Value = UbicacionSeleccionada.Hilera
                                                .Cells(frm.cAltura.Index).Value = UbicacionSeleccionada.Altura
                                                ' Only the first matching stock row is used. A
                                                ' location with no stock row starts from 0 before
                                                ' any quantities are added back.
                                                If dvUbicacionesStock.Count > 0 Then Cantidad_stock = ExtraeCampo(dvUbicacionesStock(0)("Cantidad"), 0, "dd/MM/yy")

                                                ' Quantities this note already took from the same
                                                ' location are added back to the stock shown, as saving
                                                ' returns them first. For example, 7 in stock with 3
                                                ' already on the note shows 10. For a new note the table
                                                ' stays empty, so nothing is added.
                                                If dvUbicacionesSalida.Count > 0 Then
                                                    For Each drbv As DataRowView In dvUbicacionesSalida
                                                        Cantidad_stock += CDec(ExtraeCampo(drbv("Cantidad"), 0, "dd/MM/yy"))
                                                    Next
                                                End If
                                                ' A stock row that is already negative can still give
                                                ' a negative figure here.
                                                .Cells(frm.cStock.Index).Value = Cantidad_stock

                                                ' The dialog starts with the saved quantity as the
                                                ' amount assigned. NMedida comes from the dialog's
                                                ' own property, not from the line.
                                                .Cells(frm.cCantidad.Index).Value = UbicacionSeleccionada.Cantidad
                                                .Cells(frm.cNMedida.Index).Value = frm.NMedida
                                                .Cells(frm.cBloqueo.Index).Value = UbicacionSeleccionada.Bloqueo
                                            End With

                                        Next
                                    End If
                                    'abrirformulario
                                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                                        ' Rows with a zero quantity are dropped. The array grows
                                        ' by one slot for each row kept and stays Nothing if no
                                        ' row is kept.
                                        If frm.dgUbicaciones.Rows.Count > 0 Then
                                            Dim ubicacionesStockModificadas() As strUbicacionStock
                                            For Each fila As DataGridViewRow In frm.dgUbicaciones.Rows
                                                If TextoNumerico(fila.Cells(frm.cCantidad.Index).Value, "0") <> 0 Then
                                                    If ubicacionesStockModificadas Is Nothing Then
                                                        ' The first kept row creates a one-element array,
                                                        ' index 0.
                                                        ReDim ubicacionesStockModificadas(0)
                                                    Else
                                                        ' Using the current length as the new upper bound
                                                        ' adds exactly one slot. For example, length 2
                                                        ' becomes 3, and the With below then fills index 2.
                                                        ReDim Preserve ubicacionesStockModificadas(ubicacionesStockModificadas.GetLength(0))
                                                    End If
                                                    With ubicacionesStockModificadas(ubicacionesStockModificadas.GetLength(0) - 1)
                                                        ' Identity fields come from the line, not the
                                                        ' dialog. Raw materials store an empty size and a
                                                        ' measure factor of 1.
                                                        .NArticulo = loteNMateriaPrima
                                                        .Talla = ""
                                                        .Color = loteColor
                                                        .NLote = loteNLote
                                                        .NMedida = loteNMedida
                                                        .CantidadMedida = 1

                                                        ' Location fields and lock flag are copied from the
                                                        ' dialog row as they are; the quantity is converted
                                                        ' with "0" as its fallback.
                                                        .NAlmacen = fila.Cells(frm.cNAlmacen.Index).Value
                                                        .NomAlmacen = fila.Cells(frm.cNomAlmacen.Index).Value
                                                        .Pasillo = fila.Cells(frm.cPasillo.Index).Value
                                                        .Hilera = fila.Cells(frm.cHilera.Index).Value
                                                        .Altura = fila.Cells(frm.cAltura.Index).Value

                                                        .Cantidad = TextoNumerico(fila.Cells(frm.cCantidad.Index).Value, "0")
                                                        .Bloqueo = fila.Cells(frm.cBloqueo.Index).Value
                                                    End With
                                                End If
                                            Next
                                            ' If every dialog row had a zero quantity, the array
                                            ' is still Nothing and this clears the Tag, just as an
                                            ' empty grid does.
                                            dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag = Nothing
                                            dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag = ubicacionesStockModificadas
                                        Else
                                            ' An empty dialog grid clears the saved locations.
                                            ' Cancelling the dialog never reaches this, so the Tag
                                            ' keeps its previous array.
                                            dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag = Nothing
                                        End If
                                    End If


                                    ' The row is revalidated whether the dialog was accepted or
                                    ' cancelled.
                                    ValidarDatosFila(e.RowIndex)
                                Else
                                    MsgBox("No se puede mostrar la ventana de ubicaciones. No existe el artículo o la medida especificada en esta linea.", vbInformation)
                                End If


                            ' Article path for locations: size and the line's measure factor take
                            ' part in matching and scaling.
                            Case Else
                                'obtener valores
                                Dim loteNArticulo As String = dgConceptos.Rows(e.RowIndex).Tag
                                Dim loteTalla As String = dgConceptos.Rows(e.RowIndex).Cells(cTalla.Name).Value
                                Dim loteColor As String = dgConceptos.Rows(e.RowIndex).Cells(cColor.Name).Value
                                Dim loteNLote As String = dgConceptos.Rows(e.RowIndex).Cells(cNLote.Name).Value
                                Dim loteNMedida As String = dgConceptos.Rows(e.RowIndex).Cells(CMedida.Name).Value
                                ' The item's measure factor, with "1" passed as the fallback. It
                                ' scales both the stock shown and the quantities added back.
                                Dim CantidadMedida As Decimal = TextoNumerico(dgConceptos.Rows(e.RowIndex).Cells(Me.cCantidadMedida.Name).Value, "1")
                                Dim datosArticulo As New clsDatosArticulo
                                ' Loads the article variant; its ControlLotes flag drives the
                                ' empty-lot check and is passed on to the dialog.
                                datosArticulo.CargarDatosDesdeColumna(loteNArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, loteTalla, loteColor, loteNMedida)
                                ' Same rule as for raw materials: a lot-controlled article with an
                                ' empty lot cell leaves the handler before the dialog.
                                If datosArticulo.ControlLotes And datosArticulo.ControlLotes And loteNLote = "" Then
                                    MsgBox("No se puede mostrar la ventana de ubicaciones. Debe seleccionar un lote válido.", vbInformation)
                                    Exit Sub
                                End If
                                ' Requires that the article variant with this size, colour and
                                ' measure exists; otherwise a message is shown and the row is not
                                ' revalidated.
                                If clsDatosArticulo.ExisteMedida(loteNArticulo, loteTalla, loteColor, loteNMedida) Then
                                    'abrir cuadro ubicaciones
                                    Dim frm As New dlgUbicacionesLineaAlbaran
                                    frm.Owner = Me
                                    'datos albaran anterior
                                    If ModificarAlbaran Then
                                        frm.NAlbaranAnt = NAlbaran
                                    Else
                                        frm.NAlbaranAnt = ""
                                    End If
                                    frm.TipoAlbaran = dlgUbicacionesLineaAlbaran.TipAlbaran.Venta
                                    'datos seleccion stock
                                    frm.Origen = dlgUbicacionesLineaAlbaran.TipOrigen.Articulo
                                    'cargar datos al formulario
                                    frm.lbArticulo.Text = dgConceptos.Rows(e.RowIndex).Cells(cReferencia.Name).Value & " - " & dgConceptos.Rows(e.RowIndex).Cells(cArticulo.Name).Value
                                    frm.lbTalla.Text = loteTalla
                                    frm.lbColor.Text = loteColor
                                    frm.lbNLote.Text = loteNLote
                                    frm.lbNMedida.Text = loteNMedida
                                    frm.lbCantidadAAsignar.Text = cantidad
                                    frm.NArticulo = loteNArticulo
                                    frm.Talla = loteTalla
                                    frm.Color = loteColor
                                    frm.NLote = loteNLote
                                    frm.NMedida = loteNMedida
                                    ' Unlike raw materials, the line's own measure factor is
                                    ' passed, so the dialog works in units of the line's measure.
                                    frm.CantidadMedida = CantidadMedida
                                    frm.CantidadAlbaran = cantidad
                                    frm.ControlLotes = datosArticulo.ControlLotes

                                    If dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag IsNot Nothing Then

                                        ' CARGAR EN DATAVIEWS ubicaciones stock y ubicaciones de salida en albaranes modificados
                                        Dim tbUbicacionesStock As DataTable = clsDatosArticulo.CargarUbicacionesStockDisponible(loteNArticulo, loteTalla, loteColor, loteNLote, "", clsDatosArticulo.TiposOrdenUbicaciones.ConfigEntradasAlmacen, True, , True)
                                        ' Stock is loaded for the article variant and lot. The
                                        ' query for this note also returns colour, lot, size,
                                        ' measure and factor, so rows can be matched to this line
                                        ' and rescaled.
                                        Dim tbUbicacionesSalida As New DataTable
                                        If ModificarAlbaran Then
                                            ' Limited to detail rows with Origen '1' and joined to
                                            ' Articulos, so only detail rows whose article exists
                                            ' in that table are summed.
                                            ConsultaSQL("Select DetalleAlbaranSalidaP.NArticulo,DetalleAlbaranSalidaP.Color,DetalleAlbaranSalidaP.NLote,DetalleAlbaranSalidaP.Talla,DetalleAlbaranSalidaP.NMedida,DetalleAlbaranSalidaP.CantidadMedida,DetalleAlbaranSalidaPUbicaciones.NAlmacen,DetalleAlbaranSalidaPUbicaciones.NPasillo,DetalleAlbaranSalidaPUbicaciones.Hilera,DetalleAlbaranSalidaPUbicaciones.Altura,SUM(DetalleAlbaranSalidaPUbicaciones.Cantidad) AS Cantidad" & _
                                                      " FROM DetalleAlbaranSalidaP INNER JOIN  DetalleAlbaranSalidaPUbicaciones ON DetalleAlbaranSalidaP.NAlbaran = DetalleAlbaranSalidaPUbicaciones.NAlbaran AND DetalleAlbaranSalidaP.NConcepto = DetalleAlbaranSalidaPUbicaciones.NConcepto " & _
                                                      "INNER JOIN Articulos ON DetalleAlbaranSalidaP.NArticulo=Articulos.NArticulo WHERE DetalleAlbaranSalidaP.NAlbaran='" & Replace(NAlbaran, "'", "''") & "' AND DetalleAlbaranSalidaP.Origen='1'" & _
                                                      " GROUP BY DetalleAlbaranSalidaP.NArticulo,DetalleAlbaranSalidaP.Color,DetalleAlbaranSalidaP.NLote,DetalleAlbaranSalidaP.Talla,DetalleAlbaranSalidaP.NMedida,DetalleAlbaranSalidaP.CantidadMedida,DetalleAlbaranSalidaPUbicaciones.NAlmacen,DetalleAlbaranSalidaPUbicaciones.NPasillo,DetalleAlbaranSalidaPUbicaciones.Hilera,DetalleAlbaranSalidaPUbicaciones.Altura", tbUbicacionesSalida)
                                        End If
                                        Dim dvUbicacionesStock As New DataView(tbUbicacionesStock)
                                        Dim dvUbicacionesSalida As New DataView(tbUbicacionesSalida)
                                        Dim Cantidad_stock As Decimal = 0


                                        ' rellenar datagridview con los datos de la linea que se desean modificar si es un albaran de salida
                                        For Each UbicacionSeleccionada As strUbicacionStock In CType(dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag, strUbicacionStock())
                                            'buscar en dataview de ubicaciones y obtener los datos necesarios
                                            Cantidad_stock = 0
                                            ' Unlike the raw-material path, the lot is part of the
                                            ' stock filter, because the stock table may hold rows
                                            ' for more than one lot.
                                            dvUbicacionesStock.RowFilter = "NLote='" & Replace(loteNLote, "'", "''") & "' AND NAlmacen='" & Replace(UbicacionSeleccionada.NAlmacen, "'", "''") & "' AND NPasillo='" & UbicacionSeleccionada.Pasillo & "' AND Hilera='" & UbicacionSeleccionada.Hilera & "' AND Altura='" & UbicacionSeleccionada.Altura & "'"
                                            If ModificarAlbaran Then
                                                ' The query groups by NMedida and CantidadMedida as
                                                ' well, so one location can match several rows here.
                                                ' Each of them is added back with its own factor.
                                                dvUbicacionesSalida.RowFilter = "NArticulo='" & Replace(loteNArticulo, "'", "''") & "' AND Talla='" & Replace(loteTalla, "'", "''") & "' AND Color='" & Replace(loteColor, "'", "''") & "' AND NLote='" & Replace(loteNLote, "'", "''") & "' AND NAlmacen='" & Replace(UbicacionSeleccionada.NAlmacen, "'", "''") & "' AND NPasillo='" & UbicacionSeleccionada.Pasillo & "' AND Hilera='" & UbicacionSeleccionada.Hilera & "' AND Altura='" & UbicacionSeleccionada.Altura & "'"
                                            End If
                                            'cargar datagridview
                                            Dim nfila As Integer = frm.dgUbicaciones.Rows.Add
                                            With frm.dgUbicaciones.Rows(nfila)
                                                .Cells(frm.cNAlmacen.Index).Value = UbicacionSeleccionada.NAlmacen
                                                .Cells(frm.cNomAlmacen.Index).Value = UbicacionSeleccionada.NomAlmacen
                                                .Cells(frm.cPasillo.Index).Value = UbicacionSeleccionada.Pasillo
                                                .Cells(frm.cHilera.Index).Value = UbicacionSeleccionada.Hilera
                                                .Cells(frm.cAltura.Index).Value = UbicacionSeleccionada.Altura
                                                ' Stock is divided by the line's factor to show it
                                                ' in the line's measure. For example, 24 units at a
                                                ' factor of 12 shows 2. A zero factor skips both
                                                ' this and the added-back amounts, so the figure
                                                ' shown stays 0.
                                                If dvUbicacionesStock.Count > 0 And CantidadMedida <> 0 Then Cantidad_stock = ExtraeCampo(dvUbicacionesStock(0)("Cantidad"), 0, "dd/MM/yy") / CantidadMedida
                                                If dvUbicacionesSalida.Count > 0 And CantidadMedida <> 0 Then
                                                    For Each drbv As DataRowView In dvUbicacionesSalida
                                                        ' Each row already on this note is converted from
                                                        ' its own measure to the line's current measure: its
                                                        ' quantity times its CantidadMedida, divided by the
                                                        ' current CantidadMedida. For example, 2 at a factor
                                                        ' of 6 is 12 units, which at a current factor of 12
                                                        ' adds 1 to the stock shown.
                                                        Cantidad_stock += CDec(ExtraeCampo(drbv("Cantidad"), 0, "dd/MM/yy")) * CDec(ExtraeCampo(drbv("CantidadMedida"), 1, "dd/MM/yy")) / CantidadMedida
                                                    Next
                                                End If
                                                ' The figure may include quantities this note
                                                ' already holds, rescaled as above. This matches
                                                ' what the raw-material path shows unscaled.
                                                .Cells(frm.cStock.Index).Value = Cantidad_stock

                                                ' As in the raw-material path, the saved quantity is
                                                ' the starting assignment and NMedida comes from the
                                                ' dialog property.
                                                .Cells(frm.cCantidad.Index).Value = UbicacionSeleccionada.Cantidad
                                                .Cells(frm.cNMedida.Index).Value = frm.NMedida
                                                .Cells(frm.cBloqueo.Index).Value = UbicacionSeleccionada.Bloqueo
                                            End With
                                        Next

                                    End If


                                    'abrir dialogo
                                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                                        'cojer datos y añadir como Tag a la celda Ubicación
                                        If frm.dgUbicaciones.Rows.Count > 0 Then
                                            Dim ubicacionesStockModificadas() As strUbicacionStock
                                            ' Same collection rule as for raw materials:
                                            ' zero-quantity rows are dropped and the array grows
                                            ' by one slot for each row kept.
                                            For Each fila As DataGridViewRow In frm.dgUbicaciones.Rows
                                                If TextoNumerico(fila.Cells(frm.cCantidad.Index).Value, "0") <> 0 Then
                                                    If ubicacionesStockModificadas Is Nothing Then
                                                        ReDim ubicacionesStockModificadas(0)
                                                    Else
                                                        ReDim Preserve ubicacionesStockModificadas(ubicacionesStockModificadas.GetLength(0))
                                                    End If
                                                    With ubicacionesStockModificadas(ubicacionesStockModificadas.GetLength(0) - 1)
                                                        .NArticulo = loteNArticulo
                                                        .Talla = loteTalla
                                                        .Color = loteColor
                                                        .NLote = loteNLote
                                                        .NMedida = loteNMedida
                                                        ' Each entry records the line's measure factor, the
                                                        ' same scale the dialog used for the stock figures.
                                                        .CantidadMedida = CantidadMedida

                                                        .NAlmacen = fila.Cells(frm.cNAlmacen.Index).Value
                                                        .NomAlmacen = fila.Cells(frm.cNomAlmacen.Index).Value
                                                        .Pasillo = fila.Cells(frm.cPasillo.Index).Value
                                                        .Hilera = fila.Cells(frm.cHilera.Index).Value
                                                        .Altura = fila.Cells(frm.cAltura.Index).Value

                                                        .Cantidad = TextoNumerico(fila.Cells(frm.cCantidad.Index).Value, "0")
                                                        .Bloqueo = fila.Cells(frm.cBloqueo.Index).Value
                                                    End With
                                                End If
                                            Next
                                            ' With no kept rows the array is Nothing, so the Tag
                                            ' ends up cleared.
                                            dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag = Nothing
                                            dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag = ubicacionesStockModificadas
                                        Else
                                            ' An empty grid clears the saved locations; a
                                            ' cancelled dialog leaves the Tag as it was.
                                            dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag = Nothing
                                        End If
                                    End If
                                    ' Revalidation runs after the dialog closes, with either
                                    ' result, so the row reflects whatever locations are now in
                                    ' the Tag.
                                    ValidarDatosFila(e.RowIndex)
                                Else
                                    MsgBox("No se puede mostrar la ventana de ubicaciones. No existe el artículo o la medida especificada en esta linea.", vbInformation)
                                End If
                        End Select
                    Else
                        ' Shown before any lookup, so a zero quantity never opens the dialog,
                        ' whatever the origin.
                        MsgBox("No se puede mostrar la ventana de ubicaciones. La cantidad especificada en esta linea es igual a cero.", vbInformation)
                    End If
                Else
                    MsgBox("La ventana de ubicaciones solo es accesible si se está creando o modificando un albarán.", vbInformation)
                End If
            End If
        End If
    End Sub

End Class
