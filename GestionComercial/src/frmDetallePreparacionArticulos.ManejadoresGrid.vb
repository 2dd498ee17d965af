' Partial form code that fills, edits and checks the rows of two article grids, dgConceptos and
' dgArticulosBase, during a preparation. The two AsignarDatosFila routines copy a looked-up
' clsDatosArticulo into a row, settling size, colour and measure against the combinations that
' exist for the article. The edit and validation handlers on dgConceptos set up the cell editor
' and mark rows with ErrorText instead of cancelling. The ComprobarUbicaciones routines keep each
' row's stock-location arrays in the Tag of the location cells. ValidarCantidadUbicaciones then
' reads those Tags to demand locations whenever a quantity is non-zero.
Partial Public Class frmDetallePreparacionArticulos
    Inherits System.Windows.Forms.Form

#Region "Columnas de la grid - datagridview - dgConceptos"

#End Region

#Region "Manejadores de la Grid"
    ' ADVERTENCIA: Se esta usando en la grid la columna en la que se escribe lo de cantidadpreparada para poder evaluar los campos modificados en
    ' la grid. No se puede usar los eventos de color ya que se dipara más de una vez para la misma columna en la misma fila

    Private Sub AsignarDatosFilaConceptos(ByVal Fila As Integer, ByVal DatosArticulo As clsDatosArticulo, ByVal Cantidad As String, ByVal ColumnaOrigen As String)

        ' The row Tag carries the article number. ValidarDatosFila, the location checks and
        ' ValidarCantidadUbicacionesFila all read it back from here, so it must be set before any
        ' of them runs on this row.
        dgConceptos.Rows(Fila).Tag = DatosArticulo.NArticulo

        dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = DatosArticulo.Referencia
        dgConceptos.Rows(Fila).Cells(cArticulo.Name).Value = DatosArticulo.Nombre

        ' The quantity is written only when it is numeric. Any other value, such as an empty
        ' string, leaves whatever the cell already held.
        If IsNumeric(Cantidad) Then dgConceptos.Rows(Fila).Cells(cCantidadPreparar.Name).Value = Cantidad

        ' Size and colour taken by the lookup overwrite the cells. Values not taken by the lookup
        ' keep what the user typed, so the combination test below works on a mix of both.
        If DatosArticulo.TallaFiltrada Then dgConceptos.Rows(Fila).Cells(cTalla.Name).Value = DatosArticulo.Talla
        If DatosArticulo.ColorFiltrado Then dgConceptos.Rows(Fila).Cells(cColor.Name).Value = DatosArticulo.Color
        ' If the mixed size and colour is not a valid combination, each field the lookup did not
        ' take falls back to the article's own value. Example: the cell holds size M and the
        ' lookup took colour Red. If M/Red does not exist, the size cell becomes
        ' DatosArticulo.Talla.
        If Not clsDatosArticulo.ExisteCombinacion(DatosArticulo.NArticulo, dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows(Fila).Cells(cColor.Name).Value) Then
            If Not DatosArticulo.TallaFiltrada Then dgConceptos.Rows(Fila).Cells(cTalla.Name).Value = DatosArticulo.Talla
            If Not DatosArticulo.ColorFiltrado Then dgConceptos.Rows(Fila).Cells(cColor.Name).Value = DatosArticulo.Color
        Else
            ' The combination exists but differs from the one DatosArticulo was loaded with. The
            ' article is reloaded with the cell's size and colour so that the barcodes and info
            ' written below belong to that variant. Or evaluates both comparisons.
            If dgConceptos.Rows(Fila).Cells(cTalla.Name).Value <> DatosArticulo.Talla _
            Or dgConceptos.Rows(Fila).Cells(cColor.Name).Value <> DatosArticulo.Color Then

                DatosArticulo.CargarDatosDesdeColumna(DatosArticulo.NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, _
                                                     dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows(Fila).Cells(cColor.Name).Value, _
                                                     "", "", "", "", "", False, "", "")

            End If
        End If

        ' Everything from here on is read from DatosArticulo after the possible reload above. The
        ' reference, barcodes and tooltips therefore match the size and colour now in the row.
        dgConceptos.Rows(Fila).Cells(cReferencia.Name).ToolTipText = DatosArticulo.InformacionArticulo
        dgConceptos.Rows(Fila).Cells(cCodBarras.Name).Value = DatosArticulo.CodBarras
        dgConceptos.Rows(Fila).Cells(cCodBarras2.Name).Value = DatosArticulo.CodBarras2
        dgConceptos.Rows(Fila).Cells(cReferenciaCliente.Name).Value = DatosArticulo.ReferenciaCliente
        dgConceptos.Rows(Fila).Cells(cCodBarrasCliente.Name).Value = DatosArticulo.CodBarrasCliente
        dgConceptos.Rows(Fila).Cells(cReferenciaProveedor.Name).Value = DatosArticulo.ReferenciaProveedor
        dgConceptos.Rows(Fila).Cells(cCodBarrasProveedor.Name).Value = DatosArticulo.CodBarrasProveedor
        dgConceptos.Rows(Fila).Cells(cArticulo.Name).ToolTipText = DatosArticulo.InformacionArticulo
        dgConceptos.Rows(Fila).Cells(cTalla.Name).ToolTipText = DatosArticulo.InformacionTallas
        dgConceptos.Rows(Fila).Cells(cColor.Name).ToolTipText = DatosArticulo.InformacionColores
        dgConceptos.Rows(Fila).Cells(cMedida.Name).ToolTipText = DatosArticulo.InformacionMedidas

        ' The measure is chosen in this order: a measure taken by the lookup; else the cell's
        ' current measure, if it exists for this article, size and colour (only its quantity is
        ' refreshed); else the default sale measure with its quantity.
        If DatosArticulo.MedidaFiltrada Then
            dgConceptos.Rows(Fila).Cells(cMedida.Name).Value = DatosArticulo.NMedida
            dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value = CStr(DatosArticulo.CantidadMedida)
        Else
            If clsDatosArticulo.ExisteMedida(DatosArticulo.NArticulo, dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows(Fila).Cells(cColor.Name).Value, dgConceptos.Rows(Fila).Cells(cMedida.Name).Value) Then
                dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value = clsDatosArticulo.CantidadMedidaCombinacion(DatosArticulo.NArticulo, dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows(Fila).Cells(cColor.Name).Value, dgConceptos.Rows(Fila).Cells(cMedida.Name).Value)
            Else
                dgConceptos.Rows(Fila).Cells(cMedida.Name).Value = DatosArticulo.NMedidaVentaDefecto
                dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value = DatosArticulo.CantidadMedidaVentaDefecto
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same steps as AsignarDatosFilaConceptos, applied to dgArticulosBase and its AB columns. Here
    ''' the quantity goes to cPrepararAB, and the row Tag again holds the article number for the
    ''' location checks.
    ''' </summary>
    Private Sub AsignarDatosFilaConceptosArticulosBase(ByVal Fila As Integer, ByVal DatosArticulo As clsDatosArticulo, ByVal Cantidad As String)

        dgArticulosBase.Rows(Fila).Tag = DatosArticulo.NArticulo

        dgArticulosBase.Rows(Fila).Cells(cReferenciaAB.Name).Value = DatosArticulo.Referencia
        dgArticulosBase.Rows(Fila).Cells(cArticuloAB.Name).Value = DatosArticulo.Nombre

        ' Non-numeric quantities leave the cPrepararAB cell unchanged.
        If IsNumeric(Cantidad) Then dgArticulosBase.Rows(Fila).Cells(cPrepararAB.Name).Value = Cantidad

        If DatosArticulo.TallaFiltrada Then dgArticulosBase.Rows(Fila).Cells(cTallaAB.Name).Value = DatosArticulo.Talla
        If DatosArticulo.ColorFiltrado Then dgArticulosBase.Rows(Fila).Cells(cColorAB.Name).Value = DatosArticulo.Color
        ' Same fallback rule: when the combination does not exist, fields the lookup did not take
        ' revert to the article's own size or colour.
        If Not clsDatosArticulo.ExisteCombinacion(DatosArticulo.NArticulo, dgArticulosBase.Rows(Fila).Cells(cTallaAB.Name).Value, dgArticulosBase.Rows(Fila).Cells(cColorAB.Name).Value) Then
            If Not DatosArticulo.TallaFiltrada Then dgArticulosBase.Rows(Fila).Cells(cTallaAB.Name).Value = DatosArticulo.Talla
            If Not DatosArticulo.ColorFiltrado Then dgArticulosBase.Rows(Fila).Cells(cColorAB.Name).Value = DatosArticulo.Color
        Else
            ' A valid combination that differs from the loaded one makes DatosArticulo reload that
            ' variant, so the barcodes and references below match the row.
            If dgArticulosBase.Rows(Fila).Cells(cTallaAB.Name).Value <> DatosArticulo.Talla _
            Or dgArticulosBase.Rows(Fila).Cells(cColorAB.Name).Value <> DatosArticulo.Color Then

                DatosArticulo.CargarDatosDesdeColumna(DatosArticulo.NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, _
                                                     dgArticulosBase.Rows(Fila).Cells(cTallaAB.Name).Value, dgArticulosBase.Rows(Fila).Cells(cColorAB.Name).Value, _
                                                     "", "", "", "", "", False, "", "")

            End If
        End If

        dgArticulosBase.Rows(Fila).Cells(cReferenciaAB.Name).ToolTipText = DatosArticulo.InformacionArticulo
        dgArticulosBase.Rows(Fila).Cells(cCodBarrasAB.Name).Value = DatosArticulo.CodBarras
        dgArticulosBase.Rows(Fila).Cells(cCodBarras2AB.Name).Value = DatosArticulo.CodBarras2
        dgArticulosBase.Rows(Fila).Cells(cRefClienteAB.Name).Value = DatosArticulo.ReferenciaCliente
        dgArticulosBase.Rows(Fila).Cells(cCodBarrasCliAB.Name).Value = DatosArticulo.CodBarrasCliente
        dgArticulosBase.Rows(Fila).Cells(cRefProvAB.Name).Value = DatosArticulo.ReferenciaProveedor
        dgArticulosBase.Rows(Fila).Cells(cCodBarrasProvAB.Name).Value = DatosArticulo.CodBarrasProveedor
        dgArticulosBase.Rows(Fila).Cells(cArticuloAB.Name).ToolTipText = DatosArticulo.InformacionArticulo
        dgArticulosBase.Rows(Fila).Cells(cTallaAB.Name).ToolTipText = DatosArticulo.InformacionTallas
        dgArticulosBase.Rows(Fila).Cells(cColorAB.Name).ToolTipText = DatosArticulo.InformacionColores
        dgArticulosBase.Rows(Fila).Cells(cMedidaAB.Name).ToolTipText = DatosArticulo.InformacionMedidas

        ' The measure is chosen in the same order as in dgConceptos: filtered measure, then the
        ' existing cell measure if valid, then the default sale measure.
        If DatosArticulo.MedidaFiltrada Then
            dgArticulosBase.Rows(Fila).Cells(cMedidaAB.Name).Value = DatosArticulo.NMedida
            dgArticulosBase.Rows(Fila).Cells(cCantidadMedidaAB.Name).Value = CStr(DatosArticulo.CantidadMedida)
        Else
            If clsDatosArticulo.ExisteMedida(DatosArticulo.NArticulo, dgArticulosBase.Rows(Fila).Cells(cTallaAB.Name).Value, dgArticulosBase.Rows(Fila).Cells(cColorAB.Name).Value, dgArticulosBase.Rows(Fila).Cells(cMedidaAB.Name).Value) Then
                dgArticulosBase.Rows(Fila).Cells(cCantidadMedidaAB.Name).Value = clsDatosArticulo.CantidadMedidaCombinacion(DatosArticulo.NArticulo, dgArticulosBase.Rows(Fila).Cells(cTallaAB.Name).Value, dgArticulosBase.Rows(Fila).Cells(cColorAB.Name).Value, dgArticulosBase.Rows(Fila).Cells(cMedidaAB.Name).Value)
            Else
                dgArticulosBase.Rows(Fila).Cells(cMedidaAB.Name).Value = DatosArticulo.NMedidaVentaDefecto
                dgArticulosBase.Rows(Fila).Cells(cCantidadMedidaAB.Name).Value = DatosArticulo.CantidadMedidaVentaDefecto
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs each time a cell editor is shown. The editor is kept in the form-level
    ''' EditingControlTexto. The TextChanged handler attached to it depends on the column.
    ''' </summary>
    Private Sub dgConceptos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgConceptos.EditingControlShowing
        Dim DatosArticulo As System.Data.DataTable, DatosArticulos As System.Data.DataTable

        ' CurrentCell is read below, so nothing is done unless the grid has a selected cell.
        If dgConceptos.SelectedCells.Count > 0 Then

            ' The column is taken from the cell being edited.
            Select Case dgConceptos.Columns(dgConceptos.CurrentCell.ColumnIndex).Name
                ' Both quantity columns get plain numeric typing. Autocomplete is switched off and
                ' editingControlNum_TextChanged is attached.
                Case cCantidadPreparar.Name, cCantidadPreparada.Name
                    EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
                Case cReferencia.Name
                    EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                    ' Reference and name editors get an autocomplete list built from the
                    ' compound-article tables, plus the text handler
                    ' editingControlCar_TextChanged.
                    DatosArticulo = clsDatosArticulo.CargarTablaReferenciasArticulosCompuestos(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, DatosArticulo)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cArticulo.Name
                    EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                    DatosArticulos = clsDatosArticulo.CargarTablaNombresArticulosCompuestos(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, DatosArticulos)
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Validation never sets e.Cancel. A faulty row only shows its ErrorText, and the user can
    ''' still leave it.
    ''' </summary>
    Private Sub dgConceptos_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgConceptos.RowValidating

        ValidarDatosFila(e.RowIndex)

    End Sub

    ''' <summary>
    ''' The row is looked up by the article number in its Tag, with its size, colour and measure. If
    ''' that fails, a second lookup by number alone tells a bad combination or measure apart from a
    ''' missing article. A missing article is an error only when a reference was typed.
    ''' </summary>
    Private Sub ValidarDatosFila(ByVal Fila As Integer)
        Dim DatosArticulo As clsDatosArticulo

        ' The grid's placeholder new row has no data yet and is not checked.
        If dgConceptos.Rows(Fila).IsNewRow Then
            Exit Sub
        End If

        DatosArticulo = New clsDatosArticulo
        ' The old message is cleared first, so a row the user has corrected loses its previous
        ' error.
        dgConceptos.Rows(Fila).ErrorText = ""

        DatosArticulo.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos(cTalla.Name, Fila).Value, dgConceptos(cColor.Name, Fila).Value, dgConceptos(cMedida.Name, Fila).Value, "", "", "", "", False, "", "")
        ' NArticulo <= 0 after the full lookup means the article number, size, colour and measure
        ' together matched nothing.
        If DatosArticulo.NArticulo <= 0 Then
            DatosArticulo.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")
            ' The article exists on its own, so the fault lies in the variant. If size and colour
            ' exist, the measure must be the wrong part.
            If DatosArticulo.NArticulo > 0 Then
                If clsDatosArticulo.ExisteCombinacion(dgConceptos.Rows(Fila).Tag, dgConceptos(cTalla.Name, Fila).Value, dgConceptos(cColor.Name, Fila).Value) Then
                    dgConceptos.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
                Else
                    dgConceptos.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
                End If
            Else
                ' An empty reference marks a manual concept with no article, which is allowed, so
                ' ErrorText stays empty.
                If dgConceptos(cReferencia.Name, Fila).Value <> "" Then
                    dgConceptos.Rows(Fila).ErrorText = "No se ha especificado un articulo o no existe. Si quiere especificar un concepto manual no especifique una referencia."
                End If
            End If
        Else
            ' Even after a successful lookup, the size/colour combination and then the measure are
            ' checked again, in that order. Only the first failure is reported.
            If Not clsDatosArticulo.ExisteCombinacion(dgConceptos.Rows(Fila).Tag, dgConceptos(cTalla.Name, Fila).Value, dgConceptos(cColor.Name, Fila).Value) Then
                dgConceptos.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
            Else
                If Not clsDatosArticulo.ExisteMedida(dgConceptos.Rows(Fila).Tag, dgConceptos(cTalla.Name, Fila).Value, dgConceptos(cColor.Name, Fila).Value, dgConceptos(cMedida.Name, Fila).Value) Then
                    dgConceptos.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
                Else
                    ' The location check may overwrite the cleared ErrorText. Tooltips are
                    ' refreshed only for rows that passed every check.
                    ValidarCantidadUbicacionesFila(Fila)
                    dgConceptos.Rows(Fila).Cells(cReferencia.Name).ToolTipText = DatosArticulo.InformacionArticulo
                    dgConceptos.Rows(Fila).Cells(cArticulo.Name).ToolTipText = DatosArticulo.InformacionArticulo
                    dgConceptos.Rows(Fila).Cells(cTalla.Name).ToolTipText = DatosArticulo.InformacionTallas
                    dgConceptos.Rows(Fila).Cells(cColor.Name).ToolTipText = DatosArticulo.InformacionColores
                    dgConceptos.Rows(Fila).Cells(cMedida.Name).ToolTipText = DatosArticulo.InformacionMedidas
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A location message is set only when the warehouse module is on, the location cell's Tag is
    ''' Nothing, the quantity is non-zero and the row Tag is an article number above 0. Example:
    ''' quantity 5, Tag 12, no locations gives the first message. The quantity to prepare is checked
    ''' before the prepared one. This routine never clears ErrorText; ValidarDatosFila does that.
    ''' </summary>
    Private Sub ValidarCantidadUbicacionesFila(ByVal Fila As Integer)

        ' Each quantity and the Tag pass through ExtraeCampo and TextoNumerico before CDec or
        ' CInt. The And operators evaluate every operand.
        If moduloAlmacen And dgConceptos.Rows(Fila).Cells(cUbicacionesStockPreparar.Name).Tag Is Nothing _
        And CDec(TextoNumerico(CStr(ExtraeCampo(dgConceptos.Rows(Fila).Cells(cCantidadPreparar.Name).Value, "", "dd/MM/yy")), "0", -1, False)) <> 0 _
        And CInt(TextoNumerico(CStr(dgConceptos.Rows(Fila).Tag), "0", -1, False)) > 0 Then
            dgConceptos.Rows(Fila).ErrorText = "No se han indicado las ubicaciones del stock a preparar del artículo."
        Else
            If moduloAlmacen And dgConceptos.Rows(Fila).Cells(cUbicacionesStockPreparado.Name).Tag Is Nothing _
            And CDec(TextoNumerico(CStr(ExtraeCampo(dgConceptos.Rows(Fila).Cells(cCantidadPreparada.Name).Value, "", "dd/MM/yy")), "0", -1, False)) <> 0 _
            And CInt(TextoNumerico(CStr(dgConceptos.Rows(Fila).Tag), "0", -1, False)) > 0 Then
                dgConceptos.Rows(Fila).ErrorText = "No se han indicado las ubicaciones del stock preparado del artículo."
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same rules as ValidarCantidadUbicacionesFila, for dgArticulosBase. When both checks pass it
    ''' also clears ErrorText, because it is called straight after the location checks rather than
    ''' after a validation that cleared the row.
    ''' </summary>
    Private Sub ValidarCantidadUbicacionesFilaArticuloBase(ByVal Fila As Integer)

        If moduloAlmacen And dgArticulosBase.Rows(Fila).Cells(cUbicacionesStockPrepararAB.Name).Tag Is Nothing _
        And CDec(TextoNumerico(CStr(ExtraeCampo(dgArticulosBase.Rows(Fila).Cells(cPrepararAB.Name).Value, "", "dd/MM/yy")), "0", -1, False)) <> 0 _
        And CInt(TextoNumerico(CStr(dgArticulosBase.Rows(Fila).Tag), "0", -1, False)) > 0 Then
            dgArticulosBase.Rows(Fila).ErrorText = "No se han indicado las ubicaciones del stock a preparar del artículo."
        Else
            If moduloAlmacen And dgArticulosBase.Rows(Fila).Cells(cUbicacionesStockPreparadoAB.Name).Tag Is Nothing _
            And CDec(TextoNumerico(CStr(ExtraeCampo(dgArticulosBase.Rows(Fila).Cells(cCantidadPreparadaAB.Name).Value, "", "dd/MM/yy")), "0", -1, False)) <> 0 _
            And CInt(TextoNumerico(CStr(dgArticulosBase.Rows(Fila).Tag), "0", -1, False)) > 0 Then
                dgArticulosBase.Rows(Fila).ErrorText = "No se han indicado las ubicaciones del stock preparado del artículo."
            Else
                dgArticulosBase.Rows(Fila).ErrorText = ""
            End If
        End If

    End Sub

    ''' <summary>
    ''' The grid row is turned into a detail row (False selects dgConceptos).
    ''' ComprobarUbicacionesFilaDetallePreparacion checks it with the current locations for the
    ''' quantity to prepare. The resulting array, or Nothing, becomes the location cell's Tag.
    ''' </summary>
    Private Sub ComprobarUbicacionesArticuloPreparar(ByVal Fila As Integer)
        ' The cell Tag is read as an array of strUbicacionStock and is Nothing when no locations
        ' are stored.
        Dim UbicacionesPreparar() As clsAlbaranSalida.strUbicacionStock = dgConceptos.Rows(Fila).Cells(cUbicacionesStockPreparar.Name).Tag, DetalleArticulo As dsAplicacion.DetallePreparacionArticulosCompuestosRow

        DetalleArticulo = AsignarDatosTablaFila(dgConceptos.Rows(Fila), False)
        clsPreparacionArticulosCompuestos.ComprobarUbicacionesFilaDetallePreparacion(DetalleArticulo, UbicacionesPreparar, clsPreparacionArticulosCompuestos.TiposCantidad.Preparar)
        ' A Nothing result empties the Tag. The row then fails ValidarCantidadUbicacionesFila if
        ' its quantity is non-zero.
        If UbicacionesPreparar Is Nothing Then
            dgConceptos.Rows(Fila).Cells(cUbicacionesStockPreparar.Name).Tag = Nothing
        Else
            dgConceptos.Rows(Fila).Cells(cUbicacionesStockPreparar.Name).Tag = Nothing
            dgConceptos.Rows(Fila).Cells(cUbicacionesStockPreparar.Name).Tag = UbicacionesPreparar
        End If
    End Sub

    ''' <summary>
    ''' Same as ComprobarUbicacionesArticuloPreparar, but for the prepared quantity
    ''' (TiposCantidad.Preparada) and the cUbicacionesStockPreparado cell.
    ''' </summary>
    Private Sub ComprobarUbicacionesArticuloPreparado(ByVal Fila As Integer)
        Dim UbicacionesPreparados() As clsAlbaranSalida.strUbicacionStock = dgConceptos.Rows(Fila).Cells(cUbicacionesStockPreparado.Name).Tag, DetalleArticulo As dsAplicacion.DetallePreparacionArticulosCompuestosRow

        DetalleArticulo = AsignarDatosTablaFila(dgConceptos.Rows(Fila), False)
        clsPreparacionArticulosCompuestos.ComprobarUbicacionesFilaDetallePreparacion(DetalleArticulo, UbicacionesPreparados, clsPreparacionArticulosCompuestos.TiposCantidad.Preparada)
        If UbicacionesPreparados Is Nothing Then
            dgConceptos.Rows(Fila).Cells(cUbicacionesStockPreparado.Name).Tag = Nothing
        Else
            dgConceptos.Rows(Fila).Cells(cUbicacionesStockPreparado.Name).Tag = Nothing
            dgConceptos.Rows(Fila).Cells(cUbicacionesStockPreparado.Name).Tag = UbicacionesPreparados
        End If
    End Sub

    ''' <summary>
    ''' Same check for a dgArticulosBase row, built with True in AsignarDatosTablaFila. Afterwards
    ''' the row is re-validated so its ErrorText reflects the new Tag straight away.
    ''' </summary>
    Private Sub ComprobarUbicacionesArticuloBasePreparar(ByVal Fila As Integer)
        Dim UbicacionesPreparar() As clsAlbaranSalida.strUbicacionStock = dgArticulosBase.Rows(Fila).Cells(cUbicacionesStockPrepararAB.Name).Tag, DetalleArticulo As dsAplicacion.DetallePreparacionArticulosCompuestosRow

        DetalleArticulo = AsignarDatosTablaFila(dgArticulosBase.Rows(Fila), True)
        clsPreparacionArticulosCompuestos.ComprobarUbicacionesFilaDetallePreparacion(DetalleArticulo, UbicacionesPreparar, clsPreparacionArticulosCompuestos.TiposCantidad.Preparar)
        If UbicacionesPreparar Is Nothing Then
            dgArticulosBase.Rows(Fila).Cells(cUbicacionesStockPrepararAB.Name).Tag = Nothing
        Else
            dgArticulosBase.Rows(Fila).Cells(cUbicacionesStockPrepararAB.Name).Tag = Nothing
            dgArticulosBase.Rows(Fila).Cells(cUbicacionesStockPrepararAB.Name).Tag = UbicacionesPreparar
        End If

        ' Re-validation after the Tag changes sets or clears the location message for this row.
        ValidarCantidadUbicacionesFilaArticuloBase(Fila)
    End Sub

    ''' <summary>
    ''' Prepared-quantity counterpart for dgArticulosBase, storing the result in
    ''' cUbicacionesStockPreparadoAB.
    ''' </summary>
    Private Sub ComprobarUbicacionesArticuloBasePreparado(ByVal Fila As Integer)
        Dim UbicacionesPreparados() As clsAlbaranSalida.strUbicacionStock = dgArticulosBase.Rows(Fila).Cells(cUbicacionesStockPreparadoAB.Name).Tag, DetalleArticulo As dsAplicacion.DetallePreparacionArticulosCompuestosRow

        DetalleArticulo = AsignarDatosTablaFila(dgArticulosBase.Rows(Fila), True)
        clsPreparacionArticulosCompuestos.ComprobarUbicacionesFilaDetallePreparacion(DetalleArticulo, UbicacionesPreparados, clsPreparacionArticulosCompuestos.TiposCantidad.Preparada)
        If UbicacionesPreparados Is Nothing Then
            dgArticulosBase.Rows(Fila).Cells(cUbicacionesStockPreparadoAB.Name).Tag = Nothing
        Else
            dgArticulosBase.Rows(Fila).Cells(cUbicacionesStockPreparadoAB.Name).Tag = Nothing
            dgArticulosBase.Rows(Fila).Cells(cUbicacionesStockPreparadoAB.Name).Tag = UbicacionesPreparados
        End If

        ' The row's error state is refreshed to match the prepared locations just stored.
        ValidarCantidadUbicacionesFilaArticuloBase(Fila)
    End Sub
#End Region

End Class
