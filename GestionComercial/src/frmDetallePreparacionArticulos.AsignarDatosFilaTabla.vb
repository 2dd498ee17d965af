' Loads the lines of a composite-article preparation into two grids and handles clicks on their
' stock-location columns. dgConceptos holds the composite lines and dgArticulosBase holds the base
' articles, whose columns carry the AB suffix. For each dataset row, the article fields are copied
' into cells. The "to prepare" and "prepared" location rows are then filtered by NConcepto from
' tables on PreparacionArticulosCompuestos, turned into clsAlbaranSalida.strUbicacionStock arrays
' and kept in the Tag of the location cells. When one of those cells is clicked in edit mode, the
' Tag array goes to VerUbicacionesFilaDetallePreparacion, the array that comes back replaces the
' Tag, and the row is validated again.
Partial Public Class frmDetallePreparacionArticulos
    Inherits System.Windows.Forms.Form

#Region " Atributos "
#End Region
#Region " Métodos "
#Region " Métodos para el Asignar Datos a la Ficha "
    ''' <summary>
    ''' EsArticuloBase picks the set of grid columns to fill: the plain columns of dgConceptos when
    ''' False, the AB columns of dgArticulosBase when True. Both branches put the article number as
    ''' text in the row Tag.
    ''' </summary>
    Private Sub AsignarDatosFilaTabla(ByRef Row As dsAplicacion.DetallePreparacionArticulosCompuestosRow, ByRef FilaGrid As DataGridViewRow, ByVal EsArticuloBase As Boolean)
        If EsArticuloBase = False Then
            ' The row Tag keeps the article number as a string, so other code can read it from the
            ' grid row without reparsing a cell.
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
            ' A zero quantity is shown as an empty cell rather than "0". For example,
            ' CantidadPreparar 0 gives "" and 5 gives "5". The same rule applies to the prepared
            ' quantity on the next line.
            FilaGrid.Cells(cCantidadPreparar.Name).Value = IIf(Row.CantidadPreparar <> 0, CStr(Row.CantidadPreparar), "")
            FilaGrid.Cells(cCantidadPreparada.Name).Value = IIf(Row.CantidadPreparada <> 0, CStr(Row.CantidadPreparada), "")
            FilaGrid.Cells(cMedida.Name).Value = Row.NMedida
            ' CantidadMedida is always written as text, even when it is zero, unlike the two
            ' quantity columns above.
            FilaGrid.Cells(cCantidadMedida.Name).Value = CStr(Row.CantidadMedida)
            ' Only composite lines get this composition lookup after their cells are filled. The
            ' base-article branch never calls it.
            ObtenerComposicionArticulosUnitario(FilaGrid, True)
        Else
            ' The base-article branch copies the same fields into the AB columns. It sets the row
            ' Tag the same way but does no composition lookup.
            FilaGrid.Tag = CStr(Row.NArticulo)
            FilaGrid.Cells(cReferenciaAB.Name).Value = Row.Referencia
            FilaGrid.Cells(cCodBarrasAB.Name).Value = Row.CodBarras
            FilaGrid.Cells(cCodBarras2AB.Name).Value = Row.CodBarras2
            FilaGrid.Cells(cRefClienteAB.Name).Value = Row.ReferenciaCliente
            FilaGrid.Cells(cCodBarrasCliAB.Name).Value = Row.CodBarrasCliente
            FilaGrid.Cells(cRefProvAB.Name).Value = Row.ReferenciaProveedor
            FilaGrid.Cells(cCodBarrasProvAB.Name).Value = Row.CodBarrasProveedor
            FilaGrid.Cells(cArticuloAB.Name).Value = Row.Concepto
            FilaGrid.Cells(cColorAB.Name).Value = Row.Color
            FilaGrid.Cells(cTallaAB.Name).Value = Row.Talla
            FilaGrid.Cells(cPrepararAB.Name).Value = IIf(Row.CantidadPreparar <> 0, CStr(Row.CantidadPreparar), "")
            FilaGrid.Cells(cCantidadPreparadaAB.Name).Value = IIf(Row.CantidadPreparada <> 0, CStr(Row.CantidadPreparada), "")
            FilaGrid.Cells(cMedidaAB.Name).Value = Row.NMedida
            FilaGrid.Cells(cCantidadMedidaAB.Name).Value = CStr(Row.CantidadMedida)
        End If
    End Sub
    ''' <summary>
    ''' Builds the two location arrays of a composite line, one from the to-prepare table and one
    ''' from the prepared table, and stores them in the Tags of cUbicacionesStockPreparar and
    ''' cUbicacionesStockPreparado. It then validates the row's location quantities. The same steps
    ''' are repeated for each table.
    ''' </summary>
    Private Sub AsignarDatosUbicacionesFilaTabla(ByRef Row As dsAplicacion.DetallePreparacionArticulosCompuestosRow, ByRef FilaGrid As DataGridViewRow)
        ' An empty source table skips building the view and leaves the Tag as Nothing.
        If PreparacionArticulosCompuestos.dtDetalleUbicacionesPreparar.Rows.Count > 0 Then
            ' The filter compares NConcepto as a quoted string literal, so NConcepto 7 gives the
            ' filter NConcepto='7'. Rows come back sorted by Indice, and CurrentRows leaves out
            ' deleted rows.
            Dim dwUbicacionesPreparar As DataView = New DataView(PreparacionArticulosCompuestos.dtDetalleUbicacionesPreparar, "NConcepto='" & CStr(Row.NConcepto) & "'", "Indice", DataViewRowState.CurrentRows)
            If dwUbicacionesPreparar.Count > 0 Then
                ' ToTable copies the filtered rows in sorted order, so array position i follows
                ' the Indice order of the locations.
                Dim dtUbicacionesPreparar As DataTable = dwUbicacionesPreparar.ToTable
                ' The upper bound is Count - 1, so the array has exactly one element per matched
                ' row. Three matching rows give elements 0 to 2, and the loop fills each one once.
                Dim dUbicacionesPreparar(dtUbicacionesPreparar.Rows.Count - 1) As clsAlbaranSalida.strUbicacionStock
                Dim i As Integer = 0
                For Each rowDataUbicacionesPreparar As DataRow In dtUbicacionesPreparar.Rows
                    ' Article, size, colour and measure come from the grid's dataset row, not from
                    ' the location row, so every element of the array repeats the same article
                    ' identity.
                    dUbicacionesPreparar(i).NArticulo = CStr(Row.NArticulo)
                    dUbicacionesPreparar(i).Talla = Row.Talla
                    dUbicacionesPreparar(i).Color = Row.Color
                    dUbicacionesPreparar(i).NMedida = Row.NMedida
                    dUbicacionesPreparar(i).CantidadMedida = Row.CantidadMedida
                    ' Each location field is read through ExtraeCampo with a fallback value: ""
                    ' for the warehouse number and name, 0 for aisle, row and height, and False
                    ' for Bloqueo.
                    dUbicacionesPreparar(i).NAlmacen = CStr(ExtraeCampo(rowDataUbicacionesPreparar("NAlmacen"), "", "dd/MM/yy"))
                    dUbicacionesPreparar(i).NomAlmacen = CStr(ExtraeCampo(rowDataUbicacionesPreparar("NombreAlmacen"), "", "dd/MM/yy"))
                    dUbicacionesPreparar(i).Pasillo = CInt(ExtraeCampo(rowDataUbicacionesPreparar("NPasillo"), 0, "dd/MM/yy"))
                    dUbicacionesPreparar(i).Hilera = CInt(ExtraeCampo(rowDataUbicacionesPreparar("Hilera"), 0, "dd/MM/yy"))
                    dUbicacionesPreparar(i).Altura = CInt(ExtraeCampo(rowDataUbicacionesPreparar("Altura"), 0, "dd/MM/yy"))
                    dUbicacionesPreparar(i).Cantidad = CDec(ExtraeCampo(rowDataUbicacionesPreparar("Cantidad"), "", "dd/MM/yy"))
                    dUbicacionesPreparar(i).Bloqueo = CBool(ExtraeCampo(rowDataUbicacionesPreparar("Bloqueo"), False, "dd/MM/yy"))
                    i += 1
                Next
                ' The click handlers read this Tag array later and pass it to the locations
                ' window.
                FilaGrid.Cells(cUbicacionesStockPreparar.Name).Tag = dUbicacionesPreparar
            Else
                ' No location matches this NConcepto, so the Tag is set to Nothing. This also
                ' clears any array left from an earlier load of the row.
                FilaGrid.Cells(cUbicacionesStockPreparar.Name).Tag = Nothing
            End If
        Else
            FilaGrid.Cells(cUbicacionesStockPreparar.Name).Tag = Nothing
        End If
        ' The prepared-locations table gets the same treatment, and its array goes to the
        ' cUbicacionesStockPreparado cell.
        If PreparacionArticulosCompuestos.dtDetalleUbicacionesPreparado.Rows.Count > 0 Then
            Dim dwUbicacionesPreparado As DataView = New DataView(PreparacionArticulosCompuestos.dtDetalleUbicacionesPreparado, "NConcepto='" & CStr(Row.NConcepto) & "'", "Indice", DataViewRowState.CurrentRows)
            If dwUbicacionesPreparado.Count > 0 Then
                Dim dtUbicacionesPreparado As DataTable = dwUbicacionesPreparado.ToTable
                Dim dUbicacionesPreparado(dtUbicacionesPreparado.Rows.Count - 1) As clsAlbaranSalida.strUbicacionStock
                Dim i As Integer = 0
                For Each rowDataUbicacionesPreparado As DataRow In dtUbicacionesPreparado.Rows
                    dUbicacionesPreparado(i).NArticulo = CStr(Row.NArticulo)
                    dUbicacionesPreparado(i).Talla = Row.Talla
                    dUbicacionesPreparado(i).Color = Row.Color
                    dUbicacionesPreparado(i).NMedida = Row.NMedida
                    dUbicacionesPreparado(i).CantidadMedida = Row.CantidadMedida
                    dUbicacionesPreparado(i).NAlmacen = CStr(ExtraeCampo(rowDataUbicacionesPreparado("NAlmacen"), "", "dd/MM/yy"))
                    dUbicacionesPreparado(i).NomAlmacen = CStr(ExtraeCampo(rowDataUbicacionesPreparado("NombreAlmacen"), "", "dd/MM/yy"))
                    dUbicacionesPreparado(i).Pasillo = CInt(ExtraeCampo(rowDataUbicacionesPreparado("NPasillo"), 0, "dd/MM/yy"))
                    dUbicacionesPreparado(i).Hilera = CInt(ExtraeCampo(rowDataUbicacionesPreparado("Hilera"), 0, "dd/MM/yy"))
                    dUbicacionesPreparado(i).Altura = CInt(ExtraeCampo(rowDataUbicacionesPreparado("Altura"), 0, "dd/MM/yy"))
                    dUbicacionesPreparado(i).Cantidad = CDec(ExtraeCampo(rowDataUbicacionesPreparado("Cantidad"), "", "dd/MM/yy"))
                    dUbicacionesPreparado(i).Bloqueo = CBool(ExtraeCampo(rowDataUbicacionesPreparado("Bloqueo"), False, "dd/MM/yy"))
                    i += 1
                Next
                FilaGrid.Cells(cUbicacionesStockPreparado.Name).Tag = dUbicacionesPreparado
            Else
                FilaGrid.Cells(cUbicacionesStockPreparado.Name).Tag = Nothing
            End If
        Else
            ' An empty prepared table also clears the Tag, so a row never keeps locations from
            ' earlier data.
            FilaGrid.Cells(cUbicacionesStockPreparado.Name).Tag = Nothing
        End If
        ' Validation runs only after both Tags are set, because it checks the row's location
        ' arrays against its quantities.
        ValidarCantidadUbicacionesFila(FilaGrid.Index)
    End Sub
    ''' <summary>
    ''' Same process for a base-article line. It reads the ArticulosBase to-prepare and prepared
    ''' tables, writes to the AB location cells, and finishes with the base-article validation.
    ''' </summary>
    Private Sub AsignarDatosUbicacionesFilaTablaArticulosBase(ByRef Row As dsAplicacion.DetallePreparacionArticulosCompuestosRow, ByRef FilaGrid As DataGridViewRow)
        ' An empty base-article to-prepare table leaves cUbicacionesStockPrepararAB with a Nothing
        ' Tag.
        If PreparacionArticulosCompuestos.dtDetalleUbicacionesArticulosBasePreparar.Rows.Count > 0 Then
            ' Filters by the quoted NConcepto and sorts by Indice, as in the composite-line
            ' version, so array order follows Indice.
            Dim dwUbicacionesPreparar As DataView = New DataView(PreparacionArticulosCompuestos.dtDetalleUbicacionesArticulosBasePreparar, "NConcepto='" & CStr(Row.NConcepto) & "'", "Indice", DataViewRowState.CurrentRows)
            If dwUbicacionesPreparar.Count > 0 Then
                Dim dtUbicacionesPreparar As DataTable = dwUbicacionesPreparar.ToTable
                ' One array element per matched location row, indexed from 0.
                Dim dUbicacionesPreparar(dtUbicacionesPreparar.Rows.Count - 1) As clsAlbaranSalida.strUbicacionStock
                Dim i As Integer = 0
                For Each rowDataUbicacionesPreparar As DataRow In dtUbicacionesPreparar.Rows
                    ' Every element repeats the base article's number, size, colour and measure
                    ' taken from Row.
                    dUbicacionesPreparar(i).NArticulo = CStr(Row.NArticulo)
                    dUbicacionesPreparar(i).Talla = Row.Talla
                    dUbicacionesPreparar(i).Color = Row.Color
                    dUbicacionesPreparar(i).NMedida = Row.NMedida
                    dUbicacionesPreparar(i).CantidadMedida = Row.CantidadMedida
                    dUbicacionesPreparar(i).NAlmacen = CStr(ExtraeCampo(rowDataUbicacionesPreparar("NAlmacen"), "", "dd/MM/yy"))
                    dUbicacionesPreparar(i).NomAlmacen = CStr(ExtraeCampo(rowDataUbicacionesPreparar("NombreAlmacen"), "", "dd/MM/yy"))
                    dUbicacionesPreparar(i).Pasillo = CInt(ExtraeCampo(rowDataUbicacionesPreparar("NPasillo"), 0, "dd/MM/yy"))
                    dUbicacionesPreparar(i).Hilera = CInt(ExtraeCampo(rowDataUbicacionesPreparar("Hilera"), 0, "dd/MM/yy"))
                    dUbicacionesPreparar(i).Altura = CInt(ExtraeCampo(rowDataUbicacionesPreparar("Altura"), 0, "dd/MM/yy"))
                    dUbicacionesPreparar(i).Cantidad = CDec(ExtraeCampo(rowDataUbicacionesPreparar("Cantidad"), "", "dd/MM/yy"))
                    dUbicacionesPreparar(i).Bloqueo = CBool(ExtraeCampo(rowDataUbicacionesPreparar("Bloqueo"), False, "dd/MM/yy"))
                    i += 1
                Next
                ' The AB cell Tag now holds the array that dgArticulosBase_CellClick reads.
                FilaGrid.Cells(cUbicacionesStockPrepararAB.Name).Tag = dUbicacionesPreparar
            Else
                FilaGrid.Cells(cUbicacionesStockPrepararAB.Name).Tag = Nothing
            End If
        Else
            FilaGrid.Cells(cUbicacionesStockPrepararAB.Name).Tag = Nothing
        End If
        ' The prepared locations for the base article are built the same way into
        ' cUbicacionesStockPreparadoAB.
        If PreparacionArticulosCompuestos.dtDetalleUbicacionesArticulosBasePreparado.Rows.Count > 0 Then
            Dim dwUbicacionesPreparado As DataView = New DataView(PreparacionArticulosCompuestos.dtDetalleUbicacionesArticulosBasePreparado, "NConcepto='" & CStr(Row.NConcepto) & "'", "Indice", DataViewRowState.CurrentRows)
            If dwUbicacionesPreparado.Count > 0 Then
                Dim dtUbicacionesPreparado As DataTable = dwUbicacionesPreparado.ToTable
                Dim dUbicacionesPreparado(dtUbicacionesPreparado.Rows.Count - 1) As clsAlbaranSalida.strUbicacionStock
                Dim i As Integer = 0
                For Each rowDataUbicacionesPreparado As DataRow In dtUbicacionesPreparado.Rows
                    dUbicacionesPreparado(i).NArticulo = CStr(Row.NArticulo)
                    dUbicacionesPreparado(i).Talla = Row.Talla
                    dUbicacionesPreparado(i).Color = Row.Color
                    dUbicacionesPreparado(i).NMedida = Row.NMedida
                    dUbicacionesPreparado(i).CantidadMedida = Row.CantidadMedida
                    dUbicacionesPreparado(i).NAlmacen = CStr(ExtraeCampo(rowDataUbicacionesPreparado("NAlmacen"), "", "dd/MM/yy"))
                    dUbicacionesPreparado(i).NomAlmacen = CStr(ExtraeCampo(rowDataUbicacionesPreparado("NombreAlmacen"), "", "dd/MM/yy"))
                    dUbicacionesPreparado(i).Pasillo = CInt(ExtraeCampo(rowDataUbicacionesPreparado("NPasillo"), 0, "dd/MM/yy"))
                    dUbicacionesPreparado(i).Hilera = CInt(ExtraeCampo(rowDataUbicacionesPreparado("Hilera"), 0, "dd/MM/yy"))
                    dUbicacionesPreparado(i).Altura = CInt(ExtraeCampo(rowDataUbicacionesPreparado("Altura"), 0, "dd/MM/yy"))
                    dUbicacionesPreparado(i).Cantidad = CDec(ExtraeCampo(rowDataUbicacionesPreparado("Cantidad"), "", "dd/MM/yy"))
                    dUbicacionesPreparado(i).Bloqueo = CBool(ExtraeCampo(rowDataUbicacionesPreparado("Bloqueo"), False, "dd/MM/yy"))
                    i += 1
                Next
                ' Stores the prepared array in the AB prepared cell. A missing match or an empty
                ' table stores Nothing instead.
                FilaGrid.Cells(cUbicacionesStockPreparadoAB.Name).Tag = dUbicacionesPreparado
            Else
                FilaGrid.Cells(cUbicacionesStockPreparadoAB.Name).Tag = Nothing
            End If
        Else
            FilaGrid.Cells(cUbicacionesStockPreparadoAB.Name).Tag = Nothing
        End If
        ' Runs after both AB Tags are assigned and uses the base-article check, not the
        ' composite-line one.
        ValidarCantidadUbicacionesFilaArticuloBase(FilaGrid.Index)
    End Sub
#End Region
#End Region
#Region " Eventos "
    ''' <summary>
    ''' Opens the locations window for a base-article row when one of its two location columns is
    ''' clicked. It then stores the returned array and validates the row again.
    ''' </summary>
    Private Sub dgArticulosBase_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgArticulosBase.CellClick
        ' A row index of -1 is the header row and is ignored.
        If e.RowIndex >= 0 Then
            If e.ColumnIndex = cUbicacionesStockPrepararAB.Index Or e.ColumnIndex = cUbicacionesStockPreparadoAB.Index Then
                ' The window opens only while Editando is True; otherwise the user gets an
                ' information message.
                If Editando = True Then
                    ' The dataset row is rebuilt from the grid row's current cells, with True
                    ' selecting the AB columns. Edits not yet saved are therefore what gets
                    ' checked.
                    Dim Row As dsAplicacion.DetallePreparacionArticulosCompuestosRow = AsignarDatosTablaFila(dgArticulosBase.Rows(e.RowIndex), True)
                    ' The window opens only if this article, size, colour and measure combination
                    ' exists.
                    If clsDatosArticulo.ExisteMedida(CStr(Row.NArticulo), Row.Talla, Row.Color, Row.NMedida) Then
                        If e.ColumnIndex = cUbicacionesStockPrepararAB.Index Then
                            ' A zero quantity to prepare blocks the window and shows a message
                            ' instead.
                            If Row.CantidadPreparar <> 0 Then
                                ' The Tag is cast back to the array type. A cell with no locations
                                ' gives Nothing here.
                                Dim dUbicacionesPreparar() As clsAlbaranSalida.strUbicacionStock = CType(dgArticulosBase.Rows(e.RowIndex).Cells(cUbicacionesStockPrepararAB.Name).Tag, clsAlbaranSalida.strUbicacionStock())
                                ' The current array is passed with the Preparar quantity type. The
                                ' local variable is then checked and written back to the Tag.
                                clsPreparacionArticulosCompuestos.VerUbicacionesFilaDetallePreparacion(Row, dUbicacionesPreparar, clsPreparacionArticulosCompuestos.TiposCantidad.Preparar)
                                ' A Nothing result clears the Tag, so the row is left with no
                                ' locations to prepare.
                                If dUbicacionesPreparar Is Nothing Then
                                    dgArticulosBase.Rows(e.RowIndex).Cells(cUbicacionesStockPrepararAB.Name).Tag = Nothing
                                Else
                                    ' The Tag is cleared before the new array is assigned to it.
                                    dgArticulosBase.Rows(e.RowIndex).Cells(cUbicacionesStockPrepararAB.Name).Tag = Nothing
                                    dgArticulosBase.Rows(e.RowIndex).Cells(cUbicacionesStockPrepararAB.Name).Tag = dUbicacionesPreparar
                                End If
                                ' Validation runs after either outcome, so the row state matches
                                ' the new Tag.
                                ValidarCantidadUbicacionesFilaArticuloBase(e.RowIndex)
                            Else
                                MsgBox("No se puede mostrar la ventana de ubicaciones. La cantidad especificada en esta linea es igual a cero.", MsgBoxStyle.Information)
                            End If
                        ElseIf e.ColumnIndex = cUbicacionesStockPreparadoAB.Index Then
                            ' The prepared column works the same way but checks CantidadPreparada
                            ' and passes the Preparada quantity type.
                            If Row.CantidadPreparada <> 0 Then
                                Dim dUbicacionesPreparado() As clsAlbaranSalida.strUbicacionStock = CType(dgArticulosBase.Rows(e.RowIndex).Cells(cUbicacionesStockPreparadoAB.Name).Tag, clsAlbaranSalida.strUbicacionStock())
                                clsPreparacionArticulosCompuestos.VerUbicacionesFilaDetallePreparacion(Row, dUbicacionesPreparado, clsPreparacionArticulosCompuestos.TiposCantidad.Preparada)
                                ' A Nothing array from the window clears the prepared Tag.
                                If dUbicacionesPreparado Is Nothing Then
                                    dgArticulosBase.Rows(e.RowIndex).Cells(cUbicacionesStockPreparadoAB.Name).Tag = Nothing
                                Else
                                    dgArticulosBase.Rows(e.RowIndex).Cells(cUbicacionesStockPreparadoAB.Name).Tag = Nothing
                                    dgArticulosBase.Rows(e.RowIndex).Cells(cUbicacionesStockPreparadoAB.Name).Tag = dUbicacionesPreparado
                                End If
                                ' The base-article row is validated again after the prepared
                                ' locations change.
                                ValidarCantidadUbicacionesFilaArticuloBase(e.RowIndex)
                            Else
                                MsgBox("No se puede mostrar la ventana de ubicaciones. La cantidad especificada en esta linea es igual a cero.", MsgBoxStyle.Information)
                            End If
                        End If
                    Else
                        MsgBox("No se puede mostrar la ventana de ubicaciones. No existe el artículo o la medida especificada en esta linea.", MsgBoxStyle.Information)
                    End If
                Else
                    MsgBox("La ventana de ubicaciones solo es accesible si se está creando o modificando una preparación de pedidos.", MsgBoxStyle.Information)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Composite-line version of the click handler. It rebuilds the row with False, which selects
    ''' the plain columns, and validates with ValidarDatosFila rather than the location-only check.
    ''' </summary>
    Private Sub dgConceptos_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellClick
        If e.RowIndex >= 0 Then
            If e.ColumnIndex = cUbicacionesStockPreparar.Index Or e.ColumnIndex = cUbicacionesStockPreparado.Index Then
                If Editando = True Then
                    ' Passing False reads the non-AB cells of dgConceptos.
                    Dim Row As dsAplicacion.DetallePreparacionArticulosCompuestosRow = AsignarDatosTablaFila(dgConceptos.Rows(e.RowIndex), False)
                    ' The article and measure must exist before any locations are shown.
                    If clsDatosArticulo.ExisteMedida(CStr(Row.NArticulo), Row.Talla, Row.Color, Row.NMedida) Then
                        If e.ColumnIndex = cUbicacionesStockPreparar.Index Then
                            ' A quantity to prepare of zero shows a message and leaves the Tag
                            ' unchanged.
                            If Row.CantidadPreparar <> 0 Then
                                Dim dUbicacionesPreparar() As clsAlbaranSalida.strUbicacionStock = CType(dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStockPreparar.Name).Tag, clsAlbaranSalida.strUbicacionStock())
                                ' Opens the window with the Preparar quantity type, using the
                                ' array currently held in the Tag.
                                clsPreparacionArticulosCompuestos.VerUbicacionesFilaDetallePreparacion(Row, dUbicacionesPreparar, clsPreparacionArticulosCompuestos.TiposCantidad.Preparar)
                                If dUbicacionesPreparar Is Nothing Then
                                    dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStockPreparar.Name).Tag = Nothing
                                Else
                                    dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStockPreparar.Name).Tag = Nothing
                                    dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStockPreparar.Name).Tag = dUbicacionesPreparar
                                End If
                                ' ValidarDatosFila validates the whole composite line, not only
                                ' its location quantities.
                                ValidarDatosFila(e.RowIndex)
                            Else
                                MsgBox("No se puede mostrar la ventana de ubicaciones. La cantidad especificada en esta linea es igual a cero.", MsgBoxStyle.Information)
                            End If
                        ElseIf e.ColumnIndex = cUbicacionesStockPreparado.Index Then
                            ' A zero prepared quantity blocks the window for the prepared column.
                            If Row.CantidadPreparada <> 0 Then
                                Dim dUbicacionesPreparado() As clsAlbaranSalida.strUbicacionStock = CType(dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStockPreparado.Name).Tag, clsAlbaranSalida.strUbicacionStock())
                                ' The Preparada quantity type selects the prepared side in the
                                ' window call.
                                clsPreparacionArticulosCompuestos.VerUbicacionesFilaDetallePreparacion(Row, dUbicacionesPreparado, clsPreparacionArticulosCompuestos.TiposCantidad.Preparada)
                                If dUbicacionesPreparado Is Nothing Then
                                    dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStockPreparado.Name).Tag = Nothing
                                Else
                                    dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStockPreparado.Name).Tag = Nothing
                                    ' The returned prepared array replaces the old one in the Tag.
                                    dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStockPreparado.Name).Tag = dUbicacionesPreparado
                                End If
                                ' The composite line is validated again after the prepared
                                ' locations change.
                                ValidarDatosFila(e.RowIndex)
                            Else
                                MsgBox("No se puede mostrar la ventana de ubicaciones. La cantidad especificada en esta linea es igual a cero.", MsgBoxStyle.Information)
                            End If
                        End If
                    Else
                        MsgBox("No se puede mostrar la ventana de ubicaciones. No existe el artículo o la medida especificada en esta linea.", MsgBoxStyle.Information)
                    End If
                Else
                    MsgBox("La ventana de ubicaciones solo es accesible si se está creando o modificando una preparación de pedidos.", MsgBoxStyle.Information)
                End If
            End If
        End If
    End Sub
#End Region
End Class
