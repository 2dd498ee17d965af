' Row-level checking and loading for the concepts grid of this delivery-note entry form.
' ValidarDatosFila picks a branch from each row's origin and looks the item up by the row Tag (the
' item number), the variant cells and the supplier. It reports problems through the row's
' ErrorText, sets cell tooltips and, when lot control is on, can fill in a new lot number.
' AsignarDatosFilaTabla writes a data row into a grid row and sets the Tag that those lookups
' later read. ComprobarUbicacionesArticulo stores stock locations in the location cell Tag, which
' ValidarCantidadUbicacionesFila then checks. Removing rows or changing the retention amount
' recomputes the totals.
Partial Public Class dlgDetalleAlbaranEntrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each branch first clears ErrorText and may then set it several times. Later assignments
    ''' replace earlier ones, so the message left is the last failing check; for example, a
    ''' lot-control error overwrites a wrong-colour error.
    ''' </summary>
    Private Sub ValidarDatosFila(ByVal Fila As Integer)
        ' The new-row placeholder at the end of the grid has no data to check, so it is skipped.
        If dgConceptos.Rows(Fila).IsNewRow Then
            Exit Sub
        End If

        ' The branch is chosen from the row's origin text, with the default origin combo text also
        ' passed to ExtraeCampo. Any origin other than the two literal names falls into the
        ' general article branch.
        Select Case ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text)
            Case "Mat. Prima"
                Dim mp As New clsDatosMateriaPrima()
                Dim NL As String

                dgConceptos.Rows(Fila).ErrorText = ""
                ' First lookup is an exact match on the item number held in the row Tag, limited
                ' to the row's colour and to the supplier in txtNProveedor.
                mp.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosMateriaPrima.ColumnasDatos.NMateriaPrima, clsDatosMateriaPrima.TiposBusquedas.Identica, dgConceptos.Item(cColor.Name, Fila).Value, , txtNProveedor.Text)
                ' No match with the colour, so a second lookup without colour tells a bad colour
                ' apart from an item that does not exist.
                If mp.NMateriaPrima <= 0 Then
                    mp.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosMateriaPrima.ColumnasDatos.NMateriaPrima, clsDatosMateriaPrima.TiposBusquedas.Identica, "", , txtNProveedor.Text)
                    If mp.NMateriaPrima > 0 Then
                        dgConceptos.Rows(Fila).ErrorText = "El color especificado no existe para esta materia prima."
                    Else
                        ' With no item found and no reference typed, the row is treated as a
                        ' manual concept and left without error.
                        If dgConceptos.Item(cReferencia.Name, Fila).Value <> "" Then
                            dgConceptos.Rows(Fila).ErrorText = "No se ha especificado una materia prima o no existe. Si quiere especificar un concepto manual no especifique una referencia."
                        End If
                    End If
                Else
                    ' Another row counts as the same raw material when its origin, numeric Tag and
                    ' colour all match this row's. VB And does not short-circuit, so every
                    ' condition is evaluated for every grid row.
                    Dim Repetido As Boolean = False
                    For Each f As DataGridViewRow In Me.dgConceptos.Rows
                        'Comprobamos que no es el mismo registro y...
                        If Fila <> f.Index And _
                        ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text) = ExtraeCampo(f.Cells(cOrigen.Name).Value, cbOrigenDefecto.Text) And _
                        IsNumeric(ExtraeCampo(dgConceptos.Rows(Fila).Tag)) And CStr(ExtraeCampo(dgConceptos.Rows(Fila).Tag)) = CStr(ExtraeCampo(f.Tag)) And _
                        ExtraeCampo(dgConceptos.Rows(Fila).Cells(cColor.Name).Value) = ExtraeCampo(f.Cells(cColor.Name).Value) Then
                            Repetido = True
                            Exit For
                        End If
                    Next
                    If Repetido Then
                        ' Exit Sub skips the stock-location and lot checks, so the duplicate
                        ' message is the one that stays on the row.
                        dgConceptos.Rows(Fila).ErrorText = "Ya se ha introducido esta materia prima en el pedido. Elimine este concepto y añada la cantidad indicada al concepto existente."
                        Exit Sub
                    Else
                        'Asignamos el tooltiptext:
                        dgConceptos.Rows(Fila).Cells(cReferencia.Name).ToolTipText = mp.InformacionMateriaPrima
                        dgConceptos.Rows(Fila).Cells(cArticulo.Name).ToolTipText = mp.InformacionMateriaPrima
                        dgConceptos.Rows(Fila).Cells(cTalla.Name).ToolTipText = Nothing
                        dgConceptos.Rows(Fila).Cells(cColor.Name).ToolTipText = mp.InformacionColores
                        dgConceptos.Rows(Fila).Cells(CMedida.Name).ToolTipText = mp.InformacionMedidas
                    End If
                End If
                ' Stock locations are only checked when the lookups above left no error.
                If dgConceptos.Rows(Fila).ErrorText = "" Then
                    ValidarCantidadUbicacionesFila(Fila)
                End If
                ' A lot-controlled item with an empty lot cell gets a new number from
                ' ObtenerNuevoLote for this NAlbaran and MaxLote, and an empty result becomes an
                ' error. An item without lot control must leave the lot cell empty.
                If ModuloControlLotes Then
                    If mp.ControlLotes And dgConceptos.Item(cNLote.Name, Fila).Value = "" Then
                        NL = clsAlbaranEntrada.ObtenerNuevoLote(NAlbaran, MaxLote)
                        If NL <> "" Then
                            ' The generated lot is written into the cell, so the next validation
                            ' of this row sees a non-empty lot and does not request another.
                            dgConceptos.Rows(Fila).Cells(cNLote.Index).Value = NL
                        Else
                            dgConceptos.Rows(Fila).ErrorText = "La Materia Prima seleccionada requiere que se especifique el lote."
                        End If
                    ElseIf Not mp.ControlLotes And dgConceptos.Item(cNLote.Name, Fila).Value <> "" Then
                        dgConceptos.Rows(Fila).ErrorText = "No se puede especificar un número de lote porque la materia prima no tiene activada el control de lotes"
                    End If
                End If
            ' Semi-finished items use the same lookup as the general branch, but the quantity goes
            ' through ValidarCantidadSaldoFila instead of the stock-location check. A missing lot
            ' is reported as an error rather than generated.
            Case "Semielab."
                Dim ad As New clsDatosArticulo()

                dgConceptos.Rows(Fila).ErrorText = ""
                ' Exact lookup with size, colour and measure together, plus the supplier.
                ad.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, _
                    dgConceptos.Item(cTalla.Name, Fila).Value, _
                    dgConceptos.Item(cColor.Name, Fila).Value, _
                    dgConceptos.Item(CMedida.Name, Fila).Value, , , _
                    txtNProveedor.Text, , False)
                If ad.NArticulo <= 0 Then
                    ' Retry with only the item number and supplier; if this finds the item, the
                    ' variant is what failed.
                    ad.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, , , , , , txtNProveedor.Text, , False)
                    If ad.NArticulo > 0 Then
                        ' If size and colour form a valid combination, the remaining mismatch must
                        ' be the measure; otherwise the combination itself is wrong.
                        If clsDatosArticulo.ExisteCombinacion(dgConceptos.Rows(Fila).Tag, dgConceptos.Item(cTalla.Name, Fila).Value, dgConceptos.Item(cColor.Name, Fila).Value) Then
                            dgConceptos.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
                        Else
                            dgConceptos.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
                        End If
                    Else
                        If dgConceptos.Item(cReferencia.Name, Fila).Value <> "" Then
                            dgConceptos.Rows(Fila).ErrorText = "No se ha especificado un articulo o no existe. Si quiere especificar un concepto manual no especifique una referencia."
                        End If
                    End If
                Else
                    ' Even after a full match, the combination and measure are checked again
                    ' before the quantity check and the tooltips.
                    If Not clsDatosArticulo.ExisteCombinacion(dgConceptos.Rows(Fila).Tag, dgConceptos.Item(cTalla.Name, Fila).Value, dgConceptos.Item(cColor.Name, Fila).Value) Then
                        dgConceptos.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
                    ElseIf Not clsDatosArticulo.ExisteMedida(dgConceptos.Rows(Fila).Tag, dgConceptos.Item(cTalla.Name, Fila).Value, dgConceptos.Item(cColor.Name, Fila).Value, dgConceptos.Item(CMedida.Name, Fila).Value) Then
                        dgConceptos.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
                    Else
                        ValidarCantidadSaldoFila(Fila)

                        'Asignamos el tooltiptext:
                        dgConceptos.Rows(Fila).Cells(cReferencia.Name).ToolTipText = ad.InformacionArticulo
                        dgConceptos.Rows(Fila).Cells(cArticulo.Name).ToolTipText = ad.InformacionArticulo
                        dgConceptos.Rows(Fila).Cells(cTalla.Name).ToolTipText = ad.InformacionTallas
                        dgConceptos.Rows(Fila).Cells(cColor.Name).ToolTipText = ad.InformacionColores
                        dgConceptos.Rows(Fila).Cells(CMedida.Name).ToolTipText = ad.InformacionMedidas
                    End If
                End If
                If ModuloControlLotes Then
                    If ad.ControlLotes And dgConceptos.Item(cNLote.Name, Fila).Value = "" Then
                        dgConceptos.Rows(Fila).ErrorText = "El artículo seleccionado requiere que se especifique el lote."
                    ElseIf Not ad.ControlLotes And dgConceptos.Item(cNLote.Name, Fila).Value <> "" Then
                        dgConceptos.Rows(Fila).ErrorText = "No se puede especificar un número de lote porque el artículo no tiene activado el control de lotes"
                    End If
                End If
            ' General articles follow the semi-finished branch, with three differences. The
            ' quantity is checked against stock locations, the lot cell gets a tooltip, and a
            ' missing lot is generated as in the raw-material branch.
            Case Else
                Dim ad As New clsDatosArticulo()
                Dim NL As String

                dgConceptos.Rows(Fila).ErrorText = ""
                ad.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, _
                    dgConceptos.Item(cTalla.Name, Fila).Value, _
                    dgConceptos.Item(cColor.Name, Fila).Value, _
                    dgConceptos.Item(CMedida.Name, Fila).Value, , , _
                    txtNProveedor.Text, , False)
                If ad.NArticulo <= 0 Then
                    ad.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, , , , , , txtNProveedor.Text, , False)
                    If ad.NArticulo > 0 Then
                        If clsDatosArticulo.ExisteCombinacion(dgConceptos.Rows(Fila).Tag, dgConceptos.Item(cTalla.Name, Fila).Value, dgConceptos.Item(cColor.Name, Fila).Value) Then
                            dgConceptos.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
                        Else
                            dgConceptos.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
                        End If
                    Else
                        If dgConceptos.Item(cReferencia.Name, Fila).Value <> "" Then
                            dgConceptos.Rows(Fila).ErrorText = "No se ha especificado un articulo o no existe. Si quiere especificar un concepto manual no especifique una referencia."
                        End If
                    End If
                Else
                    If Not clsDatosArticulo.ExisteCombinacion(dgConceptos.Rows(Fila).Tag, dgConceptos.Item(cTalla.Name, Fila).Value, dgConceptos.Item(cColor.Name, Fila).Value) Then
                        dgConceptos.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
                    ElseIf Not clsDatosArticulo.ExisteMedida(dgConceptos.Rows(Fila).Tag, dgConceptos.Item(cTalla.Name, Fila).Value, dgConceptos.Item(cColor.Name, Fila).Value, dgConceptos.Item(CMedida.Name, Fila).Value) Then
                        dgConceptos.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
                    Else
                        ValidarCantidadUbicacionesFila(Fila)

                        'Asignamos el tooltiptext:
                        dgConceptos.Rows(Fila).Cells(cReferencia.Name).ToolTipText = ad.InformacionArticulo
                        dgConceptos.Rows(Fila).Cells(cArticulo.Name).ToolTipText = ad.InformacionArticulo
                        dgConceptos.Rows(Fila).Cells(cTalla.Name).ToolTipText = ad.InformacionTallas
                        dgConceptos.Rows(Fila).Cells(cColor.Name).ToolTipText = ad.InformacionColores
                        dgConceptos.Rows(Fila).Cells(CMedida.Name).ToolTipText = ad.InformacionMedidas
                        dgConceptos.Rows(Fila).Cells(cNLote.Name).ToolTipText = ad.InformacionLotes
                    End If
                End If
                If ModuloControlLotes Then
                    If ad.ControlLotes And dgConceptos.Item(cNLote.Name, Fila).Value = "" Then
                        ' As in the raw-material branch, a lot generated here is stored in the
                        ' cell and is not requested again on the next validation.
                        NL = clsAlbaranEntrada.ObtenerNuevoLote(NAlbaran, MaxLote)
                        If NL <> "" Then
                            dgConceptos.Rows(Fila).Cells(cNLote.Index).Value = NL
                        Else
                            dgConceptos.Rows(Fila).ErrorText = "El artículo seleccionado requiere que se especifique el lote."
                        End If
                    ElseIf Not ad.ControlLotes And dgConceptos.Item(cNLote.Name, Fila).Value <> "" Then
                        dgConceptos.Rows(Fila).ErrorText = "No se puede especificar un número de lote porque el artículo no tiene activado el control de lotes"
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Flags the row when the warehouse module is on, no location array is stored in the location
    ''' cell Tag, the quantity is non-zero and the Tag converts to a positive integer. For example,
    ''' quantity 5 with Tag "12" and no locations gives the error with the origin name appended. A
    ''' zero quantity passes, and so does a Tag that is not positive. All terms are evaluated, since
    ''' And does not short-circuit.
    ''' </summary>
    Private Sub ValidarCantidadUbicacionesFila(ByVal Fila As Integer)
        If moduloAlmacen And dgConceptos.Rows(Fila).Cells(cUbicacionesStock.Name).Tag Is Nothing And _
            CDec(TextoNumerico(ExtraeCampo(dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value))) <> 0 And _
            CInt(TextoNumerico(dgConceptos.Rows(Fila).Tag)) > 0 Then
            dgConceptos.Rows(Fila).ErrorText = "No se han indicado las ubicaciones de stock del " & ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text) & "."
        End If
    End Sub

    ''' <summary>
    ''' Totals are recomputed after a deletion so the removed lines stop counting, with
    ''' CalcularImporte run before CalcularTotal.
    ''' </summary>
    Private Sub dgConceptos_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgConceptos.RowsRemoved
        CalcularImporte()
        CalcularTotal()
    End Sub

    ''' <summary>
    ''' Builds a data row from the grid row and passes it, with the row's stored location array, to
    ''' ComprobarUbicacionesFilaDetalleAlbaran. The variable is then written back to the cell Tag.
    ''' </summary>
    Private Sub ComprobarUbicacionesArticulo(ByVal Fila As Integer)
        Dim Ubicaciones() As clsAlbaranEntrada.strUbicacionStock
        Dim Row As dsAplicacion.DetalleAlbaranEntradaRow

        'Copiamos por referencia las ubicaciones:
        Ubicaciones = CType(dgConceptos.Rows(Fila).Cells(cUbicacionesStock.Name).Tag, clsAlbaranEntrada.strUbicacionStock())
        Row = AsignarDatosTablaFila(dgConceptos.Rows(Fila))

        Call clsAlbaranEntrada.ComprobarUbicacionesFilaDetalleAlbaran(Row, Ubicaciones)

        ' Whatever the check leaves in the variable, Nothing included, becomes the stored
        ' locations. A Nothing Tag makes ValidarCantidadUbicacionesFila flag any row with a
        ' non-zero quantity.
        If Ubicaciones Is Nothing Then
            dgConceptos.Rows(Fila).Cells(cUbicacionesStock.Name).Tag = Nothing
        Else
            dgConceptos.Rows(Fila).Cells(cUbicacionesStock.Name).Tag = Nothing
            dgConceptos.Rows(Fila).Cells(cUbicacionesStock.Name).Tag = Ubicaciones
        End If

    End Sub

    ''' <summary>
    ''' The retention amount feeds the total, so any change to its label text recomputes the total.
    ''' </summary>
    Private Sub lbImporteRetencion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbImporteRetencion.TextChanged
        CalcularTotal()
    End Sub

    ''' <summary>
    ''' Fills a grid row's cells and Tag from a detail data row. The Tag set here is the item key
    ''' that ValidarDatosFila looks up.
    ''' </summary>
    Private Sub AsignarDatosFilaTabla(ByRef Row As dsAplicacion.DetalleAlbaranEntradaRow, _
                                      ByRef FilaGrid As System.Windows.Forms.DataGridViewRow)

        FilaGrid.Cells(cOrigen.Name).Value = Row.NombreOrigen
        ' For origin 2 the item number is zero-padded to four digits, so 7 becomes "0007" and
        ' 12345 stays "12345"; other origins store it unpadded. IIf evaluates both branches before
        ' choosing one.
        FilaGrid.Tag = IIf(Row.Origen = 2, CStr(Row.NArticulo).PadLeft(4, "0"c), CStr(Row.NArticulo))
        FilaGrid.Cells(cReferencia.Name).Value = Row.Referencia
        FilaGrid.Cells(cCodBarras.Name).Value = Row.CodBarras
        FilaGrid.Cells(cCodBarras2.Name).Value = Row.CodBarras2
        FilaGrid.Cells(cReferenciaCliente.Name).Value = Row.ReferenciaCliente
        FilaGrid.Cells(cCodBarrasCliente.Name).Value = Row.CodBarrasCliente
        FilaGrid.Cells(cReferenciaProveedor.Name).Value = Row.ReferenciaProveedor
        FilaGrid.Cells(cCodBarrasProveedor.Name).Value = Row.CodBarrasProveedor
        FilaGrid.Cells(cArticulo.Name).Value = Row.Concepto
        FilaGrid.Cells(cColor.Name).Value = Row.Color
        FilaGrid.Cells(cNLote.Name).Value = Row.NLote
        FilaGrid.Cells(cTalla.Name).Value = Row.Talla
        ' Quantities are stored as text; ValidarCantidadUbicacionesFila reads the quantity back
        ' through TextoNumerico and CDec.
        FilaGrid.Cells(cCantidad.Name).Value = CStr(Row.Cantidad)
        FilaGrid.Cells(CMedida.Name).Value = Row.NMedida
        FilaGrid.Cells(cCantidadMedida.Name).Value = CStr(Row.CantidadMedida)
        ' Price and amount use the purchase-decimals format string, while the discount uses the
        ' default ToString format.
        FilaGrid.Cells(cPrecio.Name).Value = Row.Precio.ToString(Aplicacion.Decimales.DecimCompra)
        FilaGrid.Cells(cDto.Name).Value = Row.Dto.ToString()
        FilaGrid.Cells(cImporte.Name).Value = Row.Importe.ToString(Aplicacion.Decimales.DecimCompra)
        FilaGrid.Cells(cTipoIva.Name).Value = Row.NombreTipoIva
        FilaGrid.Cells(cNPedido.Name).Value = Row.NPedido
        FilaGrid.Cells(cNAlbaranSalidaP.Name).Value = Row.NAlbaranSalidaP

    End Sub

End Class
