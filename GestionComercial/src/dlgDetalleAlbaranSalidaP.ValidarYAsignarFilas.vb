' Validates each line of the outgoing delivery note grid dgConceptos and fills grid lines from
' stored detail rows. ValidarDatosFila picks a branch from the row's origin and looks the item up
' by the key kept in the row's Tag. It writes any problem into the row's ErrorText, where later
' checks may overwrite it, and calls ValidarCantidadSaldoFila or ValidarCantidadUbicacionesFila
' for the quantity checks. The row Tag holds the item number as text and the cUbicacionesStock
' cell's Tag holds the chosen stock locations; all of these methods read or write that shared
' state. Removing rows recalculates line amounts and the total, and changing the retention label
' recalculates the total.
Partial Public Class dlgDetalleAlbaranSalidaP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates one grid row and leaves the outcome only in the row's ErrorText, where an empty
    ''' string means the row is valid. The placeholder new row is skipped because it holds no data
    ''' to check.
    ''' </summary>
    Private Sub ValidarDatosFila(ByVal Fila As Integer)

        If dgConceptos.Rows(Fila).IsNewRow Then Exit Sub

        ' The origin cell decides which catalogue is queried, with cbOrigenDefecto.Text passed as
        ' the fallback argument. Any text other than the two listed cases goes to the article
        ' branch.
        Select Case ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy")
            Case "Mat. Prima"
                Dim objMattPrima As New clsDatosMateriaPrima

                ' Clearing first removes the old message from a row the user has corrected. Each
                ' later check assigns rather than appends, so only the last error found is shown.
                dgConceptos.Rows(Fila).ErrorText = ""
                'BUSCAMOS LA MATERIA PRIMA CON LOS DATOS PASADOS

                objMattPrima.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosMateriaPrima.ColumnasDatos.NMateriaPrima, clsDatosMateriaPrima.TiposBusquedas.Identica, dgConceptos(cColor.Name, Fila).Value, "", txtNProveedor.Text, False, "")

                ' The first lookup filters by colour. When it finds nothing, a second lookup
                ' without colour separates a wrong colour from an unknown raw material. If neither
                ' lookup finds it and the reference is empty, no error is set, so the row stays as
                ' a free-text manual concept.
                If objMattPrima.NMateriaPrima <= 0 Then
                    'Si no se encuentra, probamos si la materia prima existe pero no tiene el color especificado
                    objMattPrima.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosMateriaPrima.ColumnasDatos.NMateriaPrima, clsDatosMateriaPrima.TiposBusquedas.Identica, "", "", txtNProveedor.Text, False, "")

                    If objMattPrima.NMateriaPrima > 0 Then
                        dgConceptos.Rows(Fila).ErrorText = "El color especificado no existe para esta materia prima."
                    ElseIf dgConceptos(cReferencia.Name, Fila).Value <> "" Then
                        dgConceptos.Rows(Fila).ErrorText = "No se ha especificado una materia prima o no existe. Si quiere especificar un concepto manual no especifique una referencia."
                    End If
                Else
                    ' Scans the other rows for the same raw material: same origin, same numeric
                    ' Tag compared as text, and same colour. For example, two "Mat. Prima" rows
                    ' both tagged "15" with colour "AZUL" make this row invalid, while "15" with
                    ' "ROJO" does not.
                    Dim existeLinea As Boolean = False

                    For Each elementRow As DataGridViewRow In dgConceptos.Rows
                        If (Fila <> elementRow.Index _
                            And ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") = ExtraeCampo(elementRow.Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") _
                                And IsNumeric(ExtraeCampo(dgConceptos.Rows(Fila).Tag, "", "dd/MM/yy")) _
                                And CStr(ExtraeCampo(dgConceptos.Rows(Fila).Tag, "", "dd/MM/yy")) = CStr(ExtraeCampo(elementRow.Tag, "", "dd/MM/yy")) _
                                And ExtraeCampo(dgConceptos.Rows(Fila).Cells(cColor.Name).Value, "", "dd/MM/yy") = ExtraeCampo(elementRow.Cells(cColor.Name).Value, "", "dd/MM/yy")) Then
                            existeLinea = True
                            Exit For
                        End If
                    Next

                    If existeLinea Then
                        dgConceptos.Rows(Fila).ErrorText = "Ya se ha introducido esta materia prima en el albarán de salida a proveedor. Elimine este concepto y añada la cantidad indicada al concepto existente."
                        ' Leaving here skips the stock location and lot checks, so the duplicate
                        ' message is the one the user sees.
                        Exit Sub
                    Else
                        ' Tooltips are refreshed only for a material that was found and is not
                        ' duplicated. Size does not apply to raw materials, so its tooltip is
                        ' cleared.
                        dgConceptos.Rows(Fila).Cells(cReferencia.Name).ToolTipText = objMattPrima.InformacionMateriaPrima
                        dgConceptos.Rows(Fila).Cells(cArticulo.Name).ToolTipText = objMattPrima.InformacionMateriaPrima
                        dgConceptos.Rows(Fila).Cells(cTalla.Name).ToolTipText = Nothing
                        dgConceptos.Rows(Fila).Cells(cColor.Name).ToolTipText = objMattPrima.InformacionColores
                        dgConceptos.Rows(Fila).Cells(CMedida.Name).ToolTipText = objMattPrima.InformacionMedidas
                    End If

                End If

                ' The location check runs only if nothing has failed so far, so it cannot hide a
                ' lookup error.
                If dgConceptos.Rows(Fila).ErrorText = "" Then ValidarCantidadUbicacionesFila(Fila)


                'Si se controla el lote comprovamos que exista el lote introducido. Si no se ha especificado el lote, indicamos un error
                If ModuloControlLotes Then
                    ' The lot rules run whatever the earlier checks found, and they overwrite any
                    ' earlier message. With Aplicacion.PermitirLotes on, a missing or unknown lot
                    ' is accepted. Giving a lot for an item without lot control is always an
                    ' error. Unlike the article branches, raw materials are not checked with
                    ' LoteValidado.
                    If objMattPrima.ControlLotes And dgConceptos(cNLote.Name, Fila).Value = "" Then
                        'Indicamos que no se ha especificado el lote
                        If Not Aplicacion.PermitirLotes Then
                            dgConceptos.Rows(Fila).ErrorText = "El artículo seleccionado requiere que se especifique el lote."
                        End If
                    ElseIf objMattPrima.ControlLotes And dgConceptos(cNLote.Name, Fila).Value <> "" Then
                        'Comprovamos si el lote existe
                        If Not Aplicacion.PermitirLotes Then
                            If clsDatosMateriaPrima.ExisteLote(dgConceptos.Rows(Fila).Tag, dgConceptos(cColor.Name, Fila).Value, dgConceptos(cNLote.Name, Fila).Value) = False Then
                                dgConceptos.Rows(Fila).ErrorText = "No existe el lote seleccionado para la combinación elegida."
                            End If
                        End If
                    ElseIf Not objMattPrima.ControlLotes And dgConceptos(cNLote.Name, Fila).Value <> "" Then
                        dgConceptos.Rows(Fila).ErrorText = "No se puede especificar un número de lote porque el artículo no tiene activado el control de lotes"
                    End If
                End If

            ' Follows the same flow as the default branch, except that the quantity is checked
            ' against the order balance in dtArticulosOrden instead of stock locations, and no lot
            ' tooltip is set.
            Case "Semielab."
                Dim objArt As New clsDatosArticulo
                dgConceptos.Rows(Fila).ErrorText = ""
                'BUSCAMOS EL ARTICULO CON LOS DATOS PASADOS
                objArt.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos(cTalla.Name, Fila).Value, dgConceptos(cColor.Name, Fila).Value, dgConceptos(CMedida.Name, Fila).Value, "", "", txtNProveedor.Text, "", False, "", "")

                ' This lookup filters by size, colour and measure. When it fails, the retry uses
                ' only the item number to find out which part is wrong.
                If objArt.NArticulo <= 0 Then
                    'Si no se encuentra, probamos si existe, si no, es que la matricula, talla o color son incorrectos
                    objArt.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")

                    If objArt.NArticulo > 0 Then
                        ' Here the article exists and its size and colour combination exists, so
                        ' only the measure can explain why the filtered lookup failed.
                        If clsDatosArticulo.ExisteCombinacion(dgConceptos.Rows(Fila).Tag, dgConceptos(cTalla.Name, Fila).Value, dgConceptos(cColor.Name, Fila).Value) Then
                            dgConceptos.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
                        Else
                            dgConceptos.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
                        End If
                    ElseIf dgConceptos(cReferencia.Name, Fila).Value <> "" Then
                        dgConceptos.Rows(Fila).ErrorText = "No se ha especificado un articulo o no existe. Si quiere especificar un concepto manual no especifique una referencia."
                    End If
                Else
                    ' Even when the filtered lookup succeeds, the combination and the measure are
                    ' checked explicitly before the row is accepted.
                    If Not clsDatosArticulo.ExisteCombinacion(dgConceptos.Rows(Fila).Tag, dgConceptos(cTalla.Name, Fila).Value, dgConceptos(cColor.Name, Fila).Value) Then
                        dgConceptos.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
                    ElseIf Not clsDatosArticulo.ExisteMedida(dgConceptos.Rows(Fila).Tag, dgConceptos(cTalla.Name, Fila).Value, dgConceptos(cColor.Name, Fila).Value, dgConceptos(CMedida.Name, Fila).Value) Then
                        dgConceptos.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
                    Else
                        ' Runs before the tooltips are set. It can only add an error and never
                        ' clears one.
                        Me.ValidarCantidadSaldoFila(Fila)

                        dgConceptos.Rows(Fila).Cells(cReferencia.Name).ToolTipText = objArt.InformacionArticulo
                        dgConceptos.Rows(Fila).Cells(cArticulo.Name).ToolTipText = objArt.InformacionArticulo
                        dgConceptos.Rows(Fila).Cells(cTalla.Name).ToolTipText = objArt.InformacionTallas
                        dgConceptos.Rows(Fila).Cells(cColor.Name).ToolTipText = objArt.InformacionColores
                        dgConceptos.Rows(Fila).Cells(CMedida.Name).ToolTipText = objArt.InformacionMedidas
                    End If
                End If

                'Si se controla el lote comprovamos que exista el lote introducido. Si no se ha especificado el lote, indicamos un error
                If ModuloControlLotes Then
                    ' For semi-finished items an existing lot must also pass LoteValidado, which
                    ' the raw material branch does not check.
                    If objArt.ControlLotes And dgConceptos(cNLote.Name, Fila).Value = "" Then
                        'Indicamos que no se ha especificado el lote
                        If Not Aplicacion.PermitirLotes Then
                            dgConceptos.Rows(Fila).ErrorText = "El artículo seleccionado requiere que se especifique el lote."
                        End If
                    ElseIf objArt.ControlLotes And dgConceptos(cNLote.Name, Fila).Value <> "" Then
                        'Comprovamos si el lote existe
                        If Not Aplicacion.PermitirLotes Then
                            If clsDatosArticulo.ExisteLote(dgConceptos.Rows(Fila).Tag, dgConceptos(cTalla.Name, Fila).Value, dgConceptos(cColor.Name, Fila).Value, dgConceptos(cNLote.Name, Fila).Value) = False Then
                                dgConceptos.Rows(Fila).ErrorText = "No existe el lote seleccionado para la combinación elegida."
                            ElseIf clsDatosArticulo.LoteValidado(dgConceptos.Rows(Fila).Tag, dgConceptos(cTalla.Name, Fila).Value, dgConceptos(cColor.Name, Fila).Value, dgConceptos(cNLote.Name, Fila).Value) = False Then
                                dgConceptos.Rows(Fila).ErrorText = "El lote no ha sido validado."
                            End If
                        End If
                    ElseIf Not objArt.ControlLotes And dgConceptos(cNLote.Name, Fila).Value <> "" Then
                        dgConceptos.Rows(Fila).ErrorText = "No se puede especificar un número de lote porque el artículo no tiene activado el control de lotes"
                    End If
                End If

            ' Any other origin is looked up in the article catalogue, and its quantity is checked
            ' against stock locations.
            Case Else
                Dim objArt As New clsDatosArticulo

                dgConceptos.Rows(Fila).ErrorText = ""
                'BUSCAMOS EL ARTICULO CON LOS DATOS PASADOS
                objArt.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos(cTalla.Name, Fila).Value, dgConceptos(cColor.Name, Fila).Value, dgConceptos(CMedida.Name, Fila).Value, "", "", txtNProveedor.Text, "", False, "", "")

                If objArt.NArticulo <= 0 Then
                    'Si no se encuentra, probamos si existe, si no, es que la matricula, talla o color son incorrectos
                    objArt.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")

                    If objArt.NArticulo > 0 Then
                        If clsDatosArticulo.ExisteCombinacion(dgConceptos.Rows(Fila).Tag, dgConceptos(cTalla.Name, Fila).Value, dgConceptos(cColor.Name, Fila).Value) Then
                            dgConceptos.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
                        Else
                            dgConceptos.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
                        End If
                    ElseIf dgConceptos(cReferencia.Name, Fila).Value <> "" Then
                        dgConceptos.Rows(Fila).ErrorText = "No se ha especificado un articulo o no existe. Si quiere especificar un concepto manual no especifique una referencia."
                    End If
                Else
                    If Not clsDatosArticulo.ExisteCombinacion(dgConceptos.Rows(Fila).Tag, dgConceptos(cTalla.Name, Fila).Value, dgConceptos(cColor.Name, Fila).Value) Then
                        dgConceptos.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
                    ElseIf Not clsDatosArticulo.ExisteMedida(dgConceptos.Rows(Fila).Tag, dgConceptos(cTalla.Name, Fila).Value, dgConceptos(cColor.Name, Fila).Value, dgConceptos(CMedida.Name, Fila).Value) Then
                        dgConceptos.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
                    Else
                        ' Reached only when the article, the combination and the measure are all
                        ' valid.
                        Me.ValidarCantidadUbicacionesFila(Fila)

                        dgConceptos.Rows(Fila).Cells(cReferencia.Name).ToolTipText = objArt.InformacionArticulo
                        dgConceptos.Rows(Fila).Cells(cArticulo.Name).ToolTipText = objArt.InformacionArticulo
                        dgConceptos.Rows(Fila).Cells(cTalla.Name).ToolTipText = objArt.InformacionTallas
                        dgConceptos.Rows(Fila).Cells(cColor.Name).ToolTipText = objArt.InformacionColores
                        dgConceptos.Rows(Fila).Cells(CMedida.Name).ToolTipText = objArt.InformacionMedidas
                        ' This is the only branch that sets a lot tooltip.
                        dgConceptos.Rows(Fila).Cells(cNLote.Name).ToolTipText = objArt.InformacionLotes
                    End If
                End If


                'Si se controla el lote comprovamos que exista el lote introducido. Si no se ha especificado el lote, indicamos un error
                If ModuloControlLotes Then
                    If objArt.ControlLotes And dgConceptos(cNLote.Name, Fila).Value = "" Then
                        'Indicamos que no se ha especificado el lote
                        If Not Aplicacion.PermitirLotes Then
                            dgConceptos.Rows(Fila).ErrorText = "El artículo seleccionado requiere que se especifique el lote."
                        End If
                    ElseIf objArt.ControlLotes And dgConceptos(cNLote.Name, Fila).Value <> "" Then
                        'Comprovamos si el lote existe
                        If Not Aplicacion.PermitirLotes Then
                            If clsDatosArticulo.ExisteLote(dgConceptos.Rows(Fila).Tag, dgConceptos(cTalla.Name, Fila).Value, dgConceptos(cColor.Name, Fila).Value, dgConceptos(cNLote.Name, Fila).Value) = False Then
                                dgConceptos.Rows(Fila).ErrorText = "No existe el lote seleccionado para la combinación elegida."
                            ElseIf clsDatosArticulo.LoteValidado(dgConceptos.Rows(Fila).Tag, dgConceptos(cTalla.Name, Fila).Value, dgConceptos(cColor.Name, Fila).Value, dgConceptos(cNLote.Name, Fila).Value) = False Then
                                dgConceptos.Rows(Fila).ErrorText = "El lote no ha sido validado."
                            End If
                        End If
                    ElseIf Not objArt.ControlLotes And dgConceptos(cNLote.Name, Fila).Value <> "" Then
                        dgConceptos.Rows(Fila).ErrorText = "No se puede especificar un número de lote porque el artículo no tiene activado el control de lotes"
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Compares the row quantity with the total in the order lines for the same item, size and
    ''' colour. Nothing is checked when no order table is loaded.
    ''' </summary>
    Private Sub ValidarCantidadSaldoFila(ByVal Fila As Integer)
        If dtArticulosOrden IsNot Nothing Then
            'Control de stock
            Dim IntValidado As Integer = ExtraeCampo(dtArticulosOrden.Compute("Sum(Cantidad)", "NArticulo='" & Replace(CStr(dgConceptos.Rows(Fila).Tag), "'", "''") & "' and Talla='" & Replace(dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, "'", "''") & "' and Color='" & Replace(dgConceptos.Rows(Fila).Cells(cColor.Name).Value, "'", "''") & "'"), "0", "dd/MM/yy")
            ' With that total of 10, a row quantity of 12 sets the error ending in "(10)", while
            ' any quantity of 10 or less passes.
            If IntValidado < CInt(TextoNumerico(ExtraeCampo(dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value, "", "dd/MM/yy"), "0", -1, False)) Then
                dgConceptos.Rows(Fila).ErrorText = "La cantidad indicada es superior a la que podemos validar (" & IntValidado & ")."
            End If
        End If
    End Sub

    ''' <summary>
    ''' Flags a row that moves stock but has no locations chosen.
    ''' </summary>
    Private Sub ValidarCantidadUbicacionesFila(ByVal Fila As Integer)

        ' All four conditions must hold: the warehouse module is on, no locations are stored in
        ' the cUbicacionesStock cell Tag, the quantity is non-zero, and the Tag reads as a
        ' positive item number. For example, quantity "5" on item "37" with no locations gives the
        ' error, while quantity 0 does not. The message names the row's origin.
        If moduloAlmacen And dgConceptos.Rows(Fila).Cells(cUbicacionesStock.Name).Tag Is Nothing And CDec(TextoNumerico(ExtraeCampo(dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value, "", "dd/MM/yy"), "0", -1, False)) <> 0 And CInt(TextoNumerico(dgConceptos.Rows(Fila).Tag, "0", -1, False)) > 0 Then
            dgConceptos.Rows(Fila).ErrorText = "No se han indicado las ubicaciones de stock del " & ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") & "."
        End If

    End Sub

    ''' <summary>
    ''' Line amounts and the total are recalculated after deletions so the figures no longer include
    ''' the removed rows.
    ''' </summary>
    Private Sub dgConceptos_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgConceptos.RowsRemoved
        CalcularImporte()
        CalcularTotal()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid row as a dataset detail row and passes it to clsAlbaranSalidaP together
    ''' with the locations currently stored on the cUbicacionesStock cell.
    ''' </summary>
    Private Sub ComprobarUbicacionesArticulo(ByVal Fila As Integer)
        Dim lstUbicaciones() As clsAlbaranSalidaP.strUbicacionStock = dgConceptos.Rows(Fila).Cells(cUbicacionesStock.Name).Tag

        ' AsignarDatosTablaFila converts a grid row into a data row, the opposite direction to
        ' AsignarDatosFilaTabla below.
        Dim rowDetalleAlbaran As dsAplicacion.DetalleAlbaranEntradaRow = AsignarDatosTablaFila(dgConceptos.Rows(Fila))

        clsAlbaranSalidaP.ComprobarUbicacionesFilaDetalleAlbaran(rowDetalleAlbaran, lstUbicaciones)

        ' The cell Tag is written back from lstUbicaciones after the check. Nothing clears the
        ' stored locations; otherwise the array is stored again.
        If lstUbicaciones Is Nothing Then
            dgConceptos.Rows(Fila).Cells(cUbicacionesStock.Name).Tag = Nothing
        Else
            dgConceptos.Rows(Fila).Cells(cUbicacionesStock.Name).Tag = Nothing
            dgConceptos.Rows(Fila).Cells(cUbicacionesStock.Name).Tag = lstUbicaciones
        End If

    End Sub

    ''' <summary>
    ''' The retention amount feeds into the total, so any text change on that label recalculates it.
    ''' </summary>
    Private Sub lbImporteRetencion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbImporteRetencion.TextChanged
        CalcularTotal()
    End Sub

    ''' <summary>
    ''' Fills a grid row from a stored detail row, converting numbers into display strings on the
    ''' way.
    ''' </summary>
    Private Sub AsignarDatosFilaTabla(ByRef Row As dsAplicacion.DetalleAlbaranEntradaRow, ByRef FilaGrid As DataGridViewRow)
        FilaGrid.Cells(cOrigen.Name).Value = Row.NombreOrigen
        ' The Tag is the lookup key used by the validation above, and the duplicate scan compares
        ' it as text. For origin 2 it is zero-padded to four digits, so item 37 becomes "0037";
        ' for other origins it stays "37". Numbers with four or more digits are left unchanged.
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
        ' Quantities are stored in the grid as text converted with the current culture.
        FilaGrid.Cells(cCantidad.Name).Value = CStr(Row.Cantidad)
        FilaGrid.Cells(CMedida.Name).Value = Row.NMedida
        FilaGrid.Cells(cCantidadMedida.Name).Value = CStr(Row.CantidadMedida)
        ' Price and amount use the purchase format from Aplicacion.Decimales.DecimCompra, while
        ' the discount uses default formatting.
        FilaGrid.Cells(cPrecio.Name).Value = Row.Precio.ToString(Aplicacion.Decimales.DecimCompra)
        FilaGrid.Cells(cDto.Name).Value = Row.Dto.ToString()
        FilaGrid.Cells(cImporte.Name).Value = Row.Importe.ToString(Aplicacion.Decimales.DecimCompra)
        FilaGrid.Cells(cTipoIva.Name).Value = Row.NombreTipoIva
        FilaGrid.Cells(cNPedido.Name).Value = Row.NPedido

    End Sub

End Class
