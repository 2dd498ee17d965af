' Entry form for an incoming delivery note's concept lines, which are the rows of dgConceptos.
' Search dialogs add articles or raw materials as rows. Each row is filled with codes, size,
' colour, measure, cost price, discount and VAT rate, then its amount is computed. Every action
' that changes rows, VAT, discount or retention ends by calling CalcularImporte and CalcularTotal.
' A change to the total label then regenerates the due dates. The VAT checkbox and combo share the
' modificandoIva flag and the row-level cTipoIva column, so per-line and general VAT stay
' consistent.
Partial Public Class dlgDetalleAlbaranEntrada
    Inherits System.Windows.Forms.Form

    Private Sub chIvaXLinea_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chIvaXLinea.CheckedChanged
        'Si se seleccionar Iva por líneas se debe ocultar el Panel "Iva"
        If chIvaXLinea.Checked = True Then
            pIva.Visible = False
            IvaXLineaCompras = True
            cTipoIva.Visible = True

        Else
            'Se oculta el tipo de iva por líneas y se visualiza el panel iva para poder cambiar el tipo de iva
            cTipoIva.Visible = False
            pIva.Visible = True

            'Coloca en el tipo de iva de cada concepto el tipo de iva general elegido en el panel Iva
            IvaXLineaCompras = False
            ' modificandoIva is True only while this loop rewrites cells.
            modificandoIva = True
            For Each Fila As DataGridViewRow In dgConceptos.Rows
                Fila.Cells(cTipoIva.Name).Value = Me.cbTipoIVA.Text
                Me.CalcularImporteFila(Fila.Index)
            Next
            modificandoIva = False
        End If

        Me.CalcularImporte()
        Me.CalcularTotal()
    End Sub

    Private Sub cbTipoIVA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoIVA.SelectedIndexChanged
        modificandoIva = True
        ' The column Tag keeps the current general rate alongside the value written into each row.
        dgConceptos.Columns(cTipoIva.Name).Tag = cbTipoIVA.Text

        'Coloca en el tipo de iva de cada concepto el tipo de iva general elegido en el panel Iva
        For Each Fila As DataGridViewRow In dgConceptos.Rows
            Fila.Cells(cTipoIva.Name).Value = Me.cbTipoIVA.Text
            Me.CalcularImporteFila(Fila.Index)
        Next
        modificandoIva = False

        Me.CalcularImporte()
        Me.CalcularTotal()
    End Sub

    Private Sub txtDtoPPago_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDtoPPago.TextChanged
        ' Order matters: the prompt-payment discount is recalculated first so the amounts and
        ' total that follow use it.
        Me.CalcularDescuento()
        Me.CalcularImporte()
        Me.CalcularTotal()
    End Sub

    Private Sub cbTipoRetencion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoRetencion.SelectedIndexChanged
        Me.CalcularRetencion()
    End Sub

    Private Sub CalcularRetencion()
        Dim ds As New DataSet
        ' The retention type's percentage is looked up by its name. Apostrophes in the name are
        ' doubled so the quoted literal still matches.
        ConsultaSQL("SELECT * FROM TiposRetencion WHERE Nombre='" & Replace(Me.cbTipoRetencion.Text, "'", "''") & "'", ds)

        Dim TipoRetencion As Decimal
        ' An unknown name gives a percentage of 0, so the retention amount becomes 0.00.
        If ds.Tables(0).Rows.Count > 0 Then
            TipoRetencion = ExtraeCampo(ds.Tables(0).Rows(0).Item("Valor"), 0, "dd/MM/yy")
        Else
            TipoRetencion = 0
        End If

        ' A non-numeric base label counts as 0. For example, a Valor of 15 on a base of 1000 gives
        ' 150.00.
        Dim base As Decimal = IIf(Not IsNumeric(Me.lbBase.Text), 0, Me.lbBase.Text)
        Dim ImporteRetencion As Decimal = TipoRetencion * base / 100
        Me.lbImporteRetencion.Text = Format(ImporteRetencion, "0.00")

    End Sub

    Private Sub lbTotal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbTotal.TextChanged
        ' Any change to the total's text, including those made by CalcularTotal, regenerates the
        ' payment due dates.
        Me.GenerarVencimientos()
    End Sub

    Private Sub btnBuscarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulo.Click
        ' Index 1 of the default origin combo switches the search to raw materials. Any other
        ' index searches articles.
        If cbOrigenDefecto.SelectedIndex = 1 Then
            Dim dlgMateriasPrimas As New dlgBuscadorMateriasPrimas
            ' The raw-material search is filtered to this supplier, allows several selections and
            ' asks for a quantity for each one.
            dlgMateriasPrimas.NProveedorFiltrar = txtNProveedor.Text
            dlgMateriasPrimas.NombreProveedorFiltrar = lblNombre.Text
            dlgMateriasPrimas.SeleccionMultiple = True
            dlgMateriasPrimas.EspecificarCantidad = True

            dlgMateriasPrimas.Owner = Me
            If dlgMateriasPrimas.ShowDialog = Windows.Forms.DialogResult.OK Then
                For Each lMatPrima As GestionComercial.dsAplicacion.MateriasPrimasRow In dlgMateriasPrimas.dtSeleccion
                    Dim DatosMatPrima As New clsDatosMateriaPrima

                    ' Each selection is reloaded by exact number and colour for the current
                    ' supplier. Entries whose reloaded number is not positive add no row.
                    DatosMatPrima.CargarDatosDesdeColumna(lMatPrima.NMateriaPrima, _
                                            clsDatosMateriaPrima.ColumnasDatos.NMateriaPrima, _
                                            clsDatosMateriaPrima.TiposBusquedas.Identica, _
                                            lMatPrima.Color, "", txtNProveedor.Text, False, "")

                    If DatosMatPrima.NMateriaPrima > 0 Then
                        ' Raw-material rows start in the purchase default measure.
                        DatosMatPrima.NMedida = DatosMatPrima.NMedidaCompraDefecto
                        DatosMatPrima.CantidadMedida = DatosMatPrima.CantidadMedidaCompraDefecto

                        Dim Fila As Integer
                        Fila = Me.NuevaFilaConceptos

                        Me.AsignarDatosFilaConceptosMateriasPrimas(Fila, DatosMatPrima, lMatPrima.Cantidad, "", "")

                        Me.ValidarDatosFila(Fila)
                    End If
                Next

                ' Totals are recalculated once, after every selected row has been added.
                Me.CalcularImporte()
                Me.CalcularTotal()
            End If
            dlgMateriasPrimas.Dispose()
        Else
            ' Commits any cell being edited, so the pending value is not lost when rows are
            ' inserted.
            dgConceptos.EndEdit()

            Dim dlgArticulos As New dlgBuscadorArticulos

            dlgArticulos.Owner = Me
            dlgArticulos.ShowDialog()

            ' An empty code means nothing was chosen and no row is added.
            If dlgArticulos.Codigo <> "" Then
                Dim DatosArticulo As New clsDatosArticulo

                DatosArticulo.CargarDatosDesdeColumna(dlgArticulos.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")

                If DatosArticulo.NArticulo > 0 Then
                    ' Articles with sizes and colours get one row per combination, each reloaded
                    ' for its size and colour and given that combination's quantity.
                    If DatosArticulo.UsarTallasColores = True Then
                        Dim DtCombinaciones As New GestionComercial.dsAplicacion.CombinacionesArticuloDataTable
                        DtCombinaciones = DatosArticulo.AñadirCombinaciones(DatosArticulo.NArticulo)

                        For Each dRCombinaciones As DataRow In DtCombinaciones.Rows
                            DatosArticulo.CargarDatosDesdeColumna(dlgArticulos.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, _
                                                                  clsDatosArticulo.TiposBusquedas.Identica, _
                                                                  dRCombinaciones.Item("Talla"), _
                                                                  dRCombinaciones.Item("Color"), "", "", "", txtNProveedor.Text, "", False, "", "")

                            ' Article rows are started with the sale default measure.
                            ' AsignarDatosFilaConceptos may still replace it, depending on the
                            ' article's measure data.
                            DatosArticulo.NMedida = DatosArticulo.NMedidaVentaDefecto
                            DatosArticulo.CantidadMedida = DatosArticulo.CantidadMedidaVentaDefecto

                            Dim Fila As Integer
                            Fila = Me.NuevaFilaConceptos
                            Me.AsignarDatosFilaConceptos(Fila, DatosArticulo, dRCombinaciones.Item("Cantidad"), "", "Artículo")

                            Me.ValidarDatosFila(Fila)
                        Next

                    Else
                        DatosArticulo.NMedida = DatosArticulo.NMedidaVentaDefecto
                        DatosArticulo.CantidadMedida = DatosArticulo.CantidadMedidaVentaDefecto

                        Dim Fila As Integer
                        Fila = Me.NuevaFilaConceptos
                        ' The empty quantity is not numeric, so the quantity cell is left unset.
                        Me.AsignarDatosFilaConceptos(Fila, DatosArticulo, "", "", "Artículo")
                        Me.ValidarDatosFila(Fila)

                    End If

                    Me.CalcularImporte()
                    Me.CalcularTotal()

                End If
            End If
            dlgArticulos.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Returns the index of the new blank row. With exactly one row selected, the blank row is
    ''' placed just above it. Example: with row 2 selected, Add returns 5. InsertCopy puts a copy at
    ''' 2 and shifts the blank row to 6, which is then removed. The selected row moves to 3, so 3 -
    ''' 1 = 2 is returned.
    ''' </summary>
    Private Function NuevaFilaConceptos() As Integer
        Dim Fila As Integer
        Fila = dgConceptos.Rows.Add

        'Añadir la fila en la posición de la fila seleccionada en la DataGridView
        If dgConceptos.SelectedRows.Count = 1 Then
            dgConceptos.Rows.InsertCopy(Fila, dgConceptos.SelectedRows.Item(0).Index)
            dgConceptos.Rows.RemoveAt(Fila + 1)
            Fila = dgConceptos.SelectedRows.Item(0).Index - 1
        End If

        Return Fila
    End Function

    Private Sub AsignarDatosFilaConceptos(ByVal Fila As Integer, ByVal DatosArticulo As clsDatosArticulo, ByVal Cantidad As String, ByVal ColumnaOrigen As String, Optional ByVal Origen As String = "Artículo")
        ' The row Tag holds the article number, which identifies the row's item apart from the
        ' displayed cells.
        dgConceptos.Rows(Fila).Tag = DatosArticulo.NArticulo

        dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value = Origen
        dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = DatosArticulo.Referencia

        dgConceptos.Rows(Fila).Cells(cArticulo.Name).Value = DatosArticulo.Nombre

        ' A non-numeric quantity leaves whatever the cell already holds.
        If IsNumeric(Cantidad) Then
            dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value = Cantidad
        End If

        ' Only sizes and colours that the loaded data marks as filtered are written before
        ' checking the combination.
        If DatosArticulo.TallaFiltrada Then dgConceptos.Rows(Fila).Cells(cTalla.Name).Value = DatosArticulo.Talla
        If DatosArticulo.ColorFiltrado Then dgConceptos.Rows(Fila).Cells(cColor.Name).Value = DatosArticulo.Color

        'Localizar combinación
        If Not clsDatosArticulo.ExisteCombinacion(DatosArticulo.NArticulo, dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows(Fila).Cells(cColor.Name).Value) Then
            If Not DatosArticulo.TallaFiltrada Then dgConceptos.Rows(Fila).Cells(cTalla.Name).Value = DatosArticulo.Talla
            If Not DatosArticulo.ColorFiltrado Then dgConceptos.Rows(Fila).Cells(cColor.Name).Value = DatosArticulo.Color
        ElseIf dgConceptos.Rows(Fila).Cells(cTalla.Name).Value <> DatosArticulo.Talla Or dgConceptos.Rows(Fila).Cells(cColor.Name).Value <> DatosArticulo.Color Then
            'Recargar combinación
            DatosArticulo.CargarDatosDesdeColumna(DatosArticulo.NArticulo, _
                                                    clsDatosArticulo.ColumnasDatos.NArticulo, _
                                                    clsDatosArticulo.TiposBusquedas.Identica, _
                                                    dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, _
                                                    dgConceptos.Rows(Fila).Cells(cColor.Name).Value, "", "", "", txtNProveedor.Text, "", False, "", "")
        End If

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
        dgConceptos.Rows(Fila).Cells(CMedida.Name).ToolTipText = DatosArticulo.InformacionMedidas
        ' Measure rule: a filtered measure is taken from the loaded data. A measure already in the
        ' cell that exists for this combination keeps its quantity per measure, refreshed from the
        ' combination. Otherwise the purchase default measure and quantity are used.
        If DatosArticulo.MedidaFiltrada Then
            dgConceptos.Rows(Fila).Cells(CMedida.Name).Value = DatosArticulo.NMedida
            dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value = CStr(DatosArticulo.CantidadMedida)
        ElseIf clsDatosArticulo.ExisteMedida(DatosArticulo.NArticulo, dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows(Fila).Cells(cColor.Name).Value, dgConceptos.Rows(Fila).Cells(CMedida.Name).Value) Then
            dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value = clsDatosArticulo.CantidadMedidaCombinacion(DatosArticulo.NArticulo, dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows(Fila).Cells(cColor.Name).Value, dgConceptos.Rows(Fila).Cells(CMedida.Name).Value)
        Else
            dgConceptos.Rows(Fila).Cells(CMedida.Name).Value = DatosArticulo.NMedidaCompraDefecto
            dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value = DatosArticulo.CantidadMedidaCompraDefecto
        End If
        'Asignar precio coste unidad de compra: NMedidaCompraDefecto y CantidadMedidaCompraDefecto
        dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = (DatosArticulo.PrecioCoste * CDec(TextoNumerico(dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value, "1", -1, False))).ToString(Aplicacion.Decimales.DecimCompra)

        ' An existing numeric discount is kept. Otherwise the column Tag default is used, or 0
        ' when there is none.
        If (Not IsNumeric(ExtraeCampo(dgConceptos.Rows(Fila).Cells(cDto.Name).Value, "", "dd/MM/yy"))) Then
            dgConceptos.Rows(Fila).Cells(cDto.Name).Value = IIf(cDto.Tag Is Nothing, 0, cDto.Tag)
        End If

        'Asignar IVA
        If chIvaXLinea.Checked = True And ExtraeCampo(DatosArticulo.TipoIVA, "", "dd/MM/yy") <> "" Then
            dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = DatosArticulo.TipoIVA
        ElseIf chIvaXLinea.Checked = False And cbTipoIVA.SelectedIndex >= 0 Then
            dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = Me.cbTipoIVA.Text
        Else
            dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = CStr(Me.cTipoIva.Items(0))
        End If

        ' Marks the grid as loaded, then computes the row's amount and checks the article's
        ' locations.
        TablaCargada = True

        Me.CalcularImporteFila(Fila)
        ComprobarUbicacionesArticulo(Fila)
    End Sub

    ''' <summary>
    ''' Fills a row for a raw material, like the article version, with these differences. Size is
    ''' cleared. The name prefers the supplier's name. Client codes are emptied. The price is the
    ''' cost as is, not multiplied by the measure quantity.
    ''' </summary>
    Private Sub AsignarDatosFilaConceptosMateriasPrimas(ByVal Fila As Integer, ByVal DatosMatPrima As clsDatosMateriaPrima, ByVal Cantidad As String, ByVal ColumnaOrigen As String, Optional ByVal Col As String = "")
        dgConceptos.Rows(Fila).Tag = DatosMatPrima.NMateriaPrima
        dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value = "Mat. Prima"

        dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = DatosMatPrima.Referencia

        dgConceptos.Rows(Fila).Cells(cArticulo.Name).Value = IIf(DatosMatPrima.NombreProveedor <> "", DatosMatPrima.NombreProveedor, DatosMatPrima.Nombre)

        If IsNumeric(Cantidad) Then
            dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value = Cantidad
        End If

        dgConceptos.Rows(Fila).Cells(cTalla.Name).Value = ""
        ' Only colour takes part in the raw-material combination check.
        If DatosMatPrima.ColorFiltrado Then dgConceptos.Rows(Fila).Cells(cColor.Name).Value = DatosMatPrima.Color

        'Localizar combinación
        If Not clsMateriasPrimas.ExisteCombinacion(DatosMatPrima.NMateriaPrima, dgConceptos.Rows(Fila).Cells(cColor.Name).Value) Then
            If Not DatosMatPrima.ColorFiltrado Then dgConceptos.Rows(Fila).Cells(cColor.Name).Value = DatosMatPrima.Color
        ElseIf dgConceptos.Rows(Fila).Cells(cColor.Name).Value <> DatosMatPrima.Color Then
            'Recargar combinación
            DatosMatPrima.CargarDatosDesdeColumna(DatosMatPrima.NMateriaPrima, _
                                                    clsDatosMateriaPrima.ColumnasDatos.NMateriaPrima, _
                                                    clsDatosMateriaPrima.TiposBusquedas.Identica, _
                                                    dgConceptos.Rows(Fila).Cells(cColor.Name).Value, "", txtNProveedor.Text, False, "")

            dgConceptos.Rows(Fila).Cells(cArticulo.Name).Value = IIf(DatosMatPrima.NombreProveedor <> "", DatosMatPrima.NombreProveedor, DatosMatPrima.Nombre)
        End If

        dgConceptos.Rows(Fila).Cells(cReferencia.Name).ToolTipText = DatosMatPrima.InformacionMateriaPrima
        dgConceptos.Rows(Fila).Cells(cCodBarras.Name).Value = ""
        dgConceptos.Rows(Fila).Cells(cCodBarras2.Name).Value = ""
        dgConceptos.Rows(Fila).Cells(cReferenciaCliente.Name).Value = ""
        dgConceptos.Rows(Fila).Cells(cCodBarrasCliente.Name).Value = ""
        dgConceptos.Rows(Fila).Cells(cReferenciaProveedor.Name).Value = DatosMatPrima.ReferenciaProveedor
        dgConceptos.Rows(Fila).Cells(cCodBarrasProveedor.Name).Value = DatosMatPrima.CodBarrasProveedor

        dgConceptos.Rows(Fila).Cells(cArticulo.Name).ToolTipText = DatosMatPrima.InformacionMateriaPrima
        dgConceptos.Rows(Fila).Cells(cTalla.Name).ToolTipText = Nothing
        dgConceptos.Rows(Fila).Cells(cColor.Name).ToolTipText = DatosMatPrima.InformacionColores
        dgConceptos.Rows(Fila).Cells(CMedida.Name).Value = DatosMatPrima.NMedida
        dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value = DatosMatPrima.CantidadMedida

        'Asignar precio de coste (sin dto)
        dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = DatosMatPrima.PrecioCoste.ToString(Aplicacion.Decimales.DecimCompra)

        If (Not IsNumeric(ExtraeCampo(dgConceptos.Rows(Fila).Cells(cDto.Name).Value, "", "dd/MM/yy"))) Then
            dgConceptos.Rows(Fila).Cells(cDto.Name).Value = IIf(cDto.Tag Is Nothing, 0, cDto.Tag)
        End If

        ' Raw materials carry no VAT rate of their own. The row gets the general rate when
        ' per-line VAT is off and a rate is selected, or otherwise the column's first entry.
        If chIvaXLinea.Checked = False And cbTipoIVA.SelectedIndex >= 0 Then
            dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = Me.cbTipoIVA.Text
        Else
            dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = CStr(Me.cTipoIva.Items(0))
        End If

        TablaCargada = True

        Me.CalcularImporteFila(Fila)
        ComprobarUbicacionesArticulo(Fila)
    End Sub

    ''' <summary>
    ''' Amount = quantity × price, less the discount percentage. The discount counts only when both
    ''' the valued and discount checkboxes are checked. Example: 3 × 10.00 with 10 gives 30 − 3 =
    ''' 27.00. Non-numeric cells count as 0.
    ''' </summary>
    Private Sub CalcularImporteFila(ByVal Fila As Integer)
        Dim Unidades As Decimal = TextoNumerico(dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value, "0", -1, False)
        Dim Dto As Decimal
        If chValorado.Checked Then
            Dto = IIf(chDescuento.Checked, CDec(TextoNumerico(dgConceptos.Rows(Fila).Cells(cDto.Name).Value, "0", -1, False)), 0)
        Else : Dto = 0
        End If
        Dim Precio As Decimal = TextoNumerico(dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value, "0", -1, False)
        Dim Importe As Decimal = Unidades * Precio
        Importe = Importe - ((Importe * Dto) / 100)

        ' The price is written back in the purchase format, so manual entries are normalised each
        ' time the row is recomputed.
        dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = Format(Precio, Aplicacion.Decimales.DecimCompra)
        dgConceptos.Rows(Fila).Cells(cImporte.Name).Value = Format(Importe, Aplicacion.Decimales.DecimCompra)
    End Sub

    Private Sub btnEliminarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarArticulo.Click
        If Me.dgConceptos.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", vbInformation)
        Else
            ' Removes the first selected row repeatedly, because each removal shrinks
            ' SelectedRows. The grid's new-row placeholder cannot be removed, so it is deselected
            ' instead to let the loop end.
            While (Me.dgConceptos.SelectedRows.Count > 0)
                If dgConceptos.SelectedRows(0).IsNewRow = False Then
                    dgConceptos.Rows.Remove(dgConceptos.SelectedRows(0))
                Else
                    dgConceptos.SelectedRows(0).Selected = False
                End If
            End While
            ' Totals are recalculated once, after all removals.
            Me.CalcularImporte()
            Me.CalcularTotal()
        End If
    End Sub

    Private Sub btnAñadirArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirArticulo.Click
        Dim Fila As Integer
        Fila = dgConceptos.Rows.Add

        'Añadir la fila en la posición de la fila seleccionada en la DataGridView
        If dgConceptos.SelectedRows.Count = 1 Then
            ' Same repositioning as NuevaFilaConceptos: the blank row ends up just above the
            ' single selected row, but its index is not returned.
            dgConceptos.Rows.InsertCopy(Fila, dgConceptos.SelectedRows.Item(0).Index)
            dgConceptos.Rows.RemoveAt(Fila + 1)
        End If

    End Sub

    Private Sub dgConceptos_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellValueChanged
    End Sub

    Private Sub dgConceptos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellContentClick

    End Sub

    ''' <summary>
    ''' There is no Handles clause, so this runs only when attached with AddHandler to an editing
    ''' control. It applies the number-cell formatting.
    ''' </summary>
    Public Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 6)
    End Sub

    ''' <summary>
    ''' Also attached through AddHandler. It applies the text-cell formatting to the editing
    ''' control.
    ''' </summary>
    Public Sub editingControlCar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

End Class
