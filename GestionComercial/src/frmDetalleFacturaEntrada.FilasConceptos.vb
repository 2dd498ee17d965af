' Fills and prices the rows of the concept grid dgConceptos on an incoming invoice form from
' either an article record or a raw material record, then keeps the rows and totals in step as
' rows are added or removed. Both fill routines follow the same order: identity cells, size and
' colour, a possible reload of the record for the chosen combination, codes and tooltips, measure,
' price, discount and VAT type, and finally CalcularImporteFila for the row amount. The row's Tag
' holds the record number, and cOrigen tells the two kinds of row apart. Deleting rows
' recalculates the form totals through CalcularImporte and CalcularTotal.
Partial Public Class frmDetalleFacturaEntrada
    Inherits System.Windows.Forms.Form

    Private Sub AsignarDatosFilaConceptos(ByVal Fila As Integer, ByVal DatosArticulo As clsDatosArticulo, ByVal Cantidad As String, Optional ByVal ColumnaOrigen As String = "")
        Dim NuevoValor As Decimal

        ' The article number goes in the row Tag, not in a cell, so later code can find the record
        ' from the row alone. Cantidad is only written when numeric, so a non-numeric value keeps
        ' whatever quantity the row already had.
        dgConceptos.Rows(Fila).Tag = DatosArticulo.NArticulo
        dgConceptos.Rows(Fila).Cells(Me.cOrigen.Name).Value = "Artículo"
        dgConceptos.Rows(Fila).Cells(Me.cReferencia.Name).Value = DatosArticulo.Referencia
        dgConceptos.Rows(Fila).Cells(Me.cArticulo.Name).Value = DatosArticulo.Nombre
        If IsNumeric(Cantidad) Then
            dgConceptos.Rows(Fila).Cells(Me.cCantidad.Name).Value = Cantidad
        End If
        ' Only the size and colour the lookup was filtered by are written here. Unfiltered ones
        ' keep the row's current values, so the combination check below tests what the user
        ' already chose.
        If DatosArticulo.TallaFiltrada Then
            dgConceptos.Rows(Fila).Cells(Me.cTalla.Name).Value = DatosArticulo.Talla
        End If
        If DatosArticulo.ColorFiltrado Then
            dgConceptos.Rows(Fila).Cells(Me.cColor.Name).Value = DatosArticulo.Color
        End If

        ' If the cell size and colour don't form a combination for this article, the unfiltered
        ' cells fall back to the record's own values. If they do form one but differ from the
        ' loaded record, the record is reloaded for that exact combination and supplier
        ' (txtNProveedor). This must run before the codes, measure and price below are read, or
        ' they would come from the wrong combination.
        If Not clsDatosArticulo.ExisteCombinacion(DatosArticulo.NArticulo, dgConceptos.Rows(Fila).Cells(Me.cTalla.Name).Value, dgConceptos.Rows(Fila).Cells(Me.cColor.Name).Value) Then
            If Not DatosArticulo.TallaFiltrada Then
                dgConceptos.Rows(Fila).Cells(Me.cTalla.Name).Value = DatosArticulo.Talla
            End If
            If Not DatosArticulo.ColorFiltrado Then
                dgConceptos.Rows(Fila).Cells(Me.cColor.Name).Value = DatosArticulo.Color
            End If
        Else
            If dgConceptos.Rows(Fila).Cells(Me.cTalla.Name).Value <> DatosArticulo.Talla Or dgConceptos.Rows(Fila).Cells(Me.cColor.Name).Value <> DatosArticulo.Color Then 'Si ambas o alguna de los datos es diferente se cargan los nuevos.
                DatosArticulo.CargarDatosDesdeColumna(DatosArticulo.NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo,
                                                      clsDatosArticulo.TiposBusquedas.Identica,
                                                      dgConceptos.Rows(Fila).Cells(Me.cTalla.Name).Value,
                                                      dgConceptos.Rows(Fila).Cells(Me.cColor.Name).Value, , , , txtNProveedor.Text)
            End If
        End If
        '---
        dgConceptos.Rows(Fila).Cells(Me.cReferencia.Name).ToolTipText = DatosArticulo.InformacionArticulo
        dgConceptos.Rows(Fila).Cells(Me.cCodBarras.Name).Value = DatosArticulo.CodBarras
        dgConceptos.Rows(Fila).Cells(Me.cCodBarras2.Name).Value = DatosArticulo.CodBarras2
        dgConceptos.Rows(Fila).Cells(Me.cReferenciaCliente.Name).Value = DatosArticulo.ReferenciaCliente
        dgConceptos.Rows(Fila).Cells(Me.cCodBarrasCliente.Name).Value = DatosArticulo.CodBarrasCliente
        dgConceptos.Rows(Fila).Cells(Me.cReferenciaProveedor.Name).Value = DatosArticulo.ReferenciaProveedor
        dgConceptos.Rows(Fila).Cells(Me.cCodBarrasProveedor.Name).Value = DatosArticulo.CodBarrasProveedor

        dgConceptos.Rows(Fila).Cells(Me.cArticulo.Name).ToolTipText = DatosArticulo.InformacionArticulo
        dgConceptos.Rows(Fila).Cells(Me.cTalla.Name).ToolTipText = DatosArticulo.InformacionTallas
        dgConceptos.Rows(Fila).Cells(Me.cColor.Name).ToolTipText = DatosArticulo.InformacionColores
        dgConceptos.Rows(Fila).Cells(Me.CMedida.Name).ToolTipText = DatosArticulo.InformacionMedidas
        ' A measure given by the lookup wins. Otherwise the row's current measure is kept when it
        ' exists for the size and colour, with its quantity looked up again. Failing that, the
        ' default purchase measure and quantity are used.
        If DatosArticulo.MedidaFiltrada Then
            dgConceptos.Rows(Fila).Cells(Me.CMedida.Name).Value = DatosArticulo.NMedida
            dgConceptos.Rows(Fila).Cells(Me.cCantidadMedida.Name).Value = CStr(DatosArticulo.CantidadMedida)
        Else
            If clsDatosArticulo.ExisteMedida(DatosArticulo.NArticulo, dgConceptos.Rows(Fila).Cells(Me.cTalla.Name).Value, dgConceptos.Rows(Fila).Cells(Me.cColor.Name).Value, dgConceptos.Rows(Fila).Cells(Me.CMedida.Name).Value) Then
                dgConceptos.Rows(Fila).Cells(Me.cCantidadMedida.Name).Value = clsDatosArticulo.CantidadMedidaCombinacion(DatosArticulo.NArticulo, dgConceptos.Rows(Fila).Cells(Me.cTalla.Name).Value, dgConceptos.Rows(Fila).Cells(Me.cColor.Name).Value, dgConceptos.Rows(Fila).Cells(Me.CMedida.Name).Value)
            Else
                dgConceptos.Rows(Fila).Cells(Me.CMedida.Name).Value = DatosArticulo.NMedidaCompraDefecto
                dgConceptos.Rows(Fila).Cells(Me.cCantidadMedida.Name).Value = DatosArticulo.CantidadMedidaCompraDefecto
            End If
        End If
        '---
        NuevoValor = DatosArticulo.PrecioCoste * CDec(TextoNumerico(dgConceptos.Rows(Fila).Cells(Me.cCantidadMedida.Name).Value, "1")) 'Hay que aplicarle la cantidad de medida correspondiente al precio.
        dgConceptos.Rows(Fila).Cells(Me.cPrecio.Name).Value = NuevoValor.ToString(Aplicacion.Decimales.DecimCompra)
        ' An existing numeric discount is kept. Only an empty or non-numeric one is replaced by
        ' the value in cDto.Tag, or 0 when the Tag is Nothing.
        If Not IsNumeric(ExtraeCampo(dgConceptos.Rows(Fila).Cells(Me.cDto.Name).Value)) Then
            dgConceptos.Rows(Fila).Cells(Me.cDto.Name).Value = IIf(cDto.Tag Is Nothing, 0, cDto.Tag)
        End If
        ' With per-line VAT checked, the article's own VAT type is used when it has one. With it
        ' unchecked, the header combo's text is used when something is selected. Any other case
        ' falls to the first item of the column's list.
        If chIvaXLinea.Checked And ExtraeCampo(DatosArticulo.TipoIVA) <> "" Then
            dgConceptos.Rows(Fila).Cells(Me.cTipoIva.Name).Value = DatosArticulo.TipoIVA
        ElseIf Not chIvaXLinea.Checked And cbTipoIVA.SelectedIndex >= 0 Then
            dgConceptos.Rows(Fila).Cells(Me.cTipoIva.Name).Value = cbTipoIVA.Text
        Else
            dgConceptos.Rows(Fila).Cells(Me.cTipoIva.Name).Value = CStr(cTipoIva.Items(0))
        End If
        dgConceptos.Rows(Fila).Cells(Me.cTipoGasto.Name).Value = CStr(cTipoGasto.Items(0))

        tablaCargada = True

        ' The amount is computed last, once quantity, price and discount are all in place.
        CalcularImporteFila(Fila)
    End Sub
    ''' <summary>
    ''' Raw materials have no size, so cTalla is cleared. The name shown is the supplier's name for
    ''' the material when it is not empty, else the material's own name.
    ''' </summary>
    Private Sub AsignarDatosFilaConceptosMateriasPrimas(ByVal Fila As Integer, ByVal DatosMatPrima As clsDatosMateriaPrima, ByVal Cantidad As String, ByVal ColumnaOrigen As String, Optional ByVal Col As String = "")
        dgConceptos.Rows(Fila).Tag = DatosMatPrima.NMateriaPrima
        dgConceptos.Rows(Fila).Cells(Me.cOrigen.Name).Value = "Mat. Prima"
        dgConceptos.Rows(Fila).Cells(Me.cReferencia.Name).Value = DatosMatPrima.Referencia
        dgConceptos.Rows(Fila).Cells(Me.cArticulo.Name).Value = IIf(DatosMatPrima.NombreProveedor <> "", DatosMatPrima.NombreProveedor, DatosMatPrima.Nombre)
        If IsNumeric(Cantidad) Then
            dgConceptos.Rows(Fila).Cells(Me.cCantidad.Name).Value = Cantidad
        End If
        dgConceptos.Rows(Fila).Cells(Me.cTalla.Name).Value = ""
        If DatosMatPrima.ColorFiltrado Then
            dgConceptos.Rows(Fila).Cells(Me.cColor.Name).Value = DatosMatPrima.Color
        End If

        ' Same combination logic as for articles, on colour only. After a reload for the row's
        ' colour and supplier, the name is set again, because the supplier name may change with
        ' the reload.
        If Not clsMateriasPrimas.ExisteCombinacion(DatosMatPrima.NMateriaPrima, dgConceptos.Rows(Fila).Cells(Me.cColor.Name).Value) Then
            If Not DatosMatPrima.ColorFiltrado Then
                dgConceptos.Rows(Fila).Cells(Me.cColor.Name).Value = DatosMatPrima.Color
            End If
        Else
            If dgConceptos.Rows(Fila).Cells(Me.cColor.Name).Value <> DatosMatPrima.Color Then
                DatosMatPrima.CargarDatosDesdeColumna(DatosMatPrima.NMateriaPrima, clsDatosMateriaPrima.ColumnasDatos.NMateriaPrima,
                                                      clsDatosMateriaPrima.TiposBusquedas.Identica,
                                                      dgConceptos.Rows(Fila).Cells(Me.cColor.Name).Value, , txtNProveedor.Text)
                dgConceptos.Rows(Fila).Cells(Me.cArticulo.Name).Value = IIf(DatosMatPrima.NombreProveedor <> "", DatosMatPrima.NombreProveedor, DatosMatPrima.Nombre)
            End If
        End If

        dgConceptos.Rows(Fila).Cells(Me.cReferencia.Name).ToolTipText = DatosMatPrima.InformacionMateriaPrima
        ' The customer and generic barcode cells are blanked so values from an article that was in
        ' this row before do not stay.
        dgConceptos.Rows(Fila).Cells(Me.cCodBarras.Name).Value = ""
        dgConceptos.Rows(Fila).Cells(Me.cCodBarras2.Name).Value = ""
        dgConceptos.Rows(Fila).Cells(Me.cReferenciaCliente.Name).Value = ""
        dgConceptos.Rows(Fila).Cells(Me.cCodBarrasCliente.Name).Value = ""
        dgConceptos.Rows(Fila).Cells(Me.cReferenciaProveedor.Name).Value = DatosMatPrima.ReferenciaProveedor
        dgConceptos.Rows(Fila).Cells(Me.cCodBarrasProveedor.Name).Value = DatosMatPrima.CodBarrasProveedor

        dgConceptos.Rows(Fila).Cells(Me.cArticulo.Name).ToolTipText = DatosMatPrima.InformacionMateriaPrima
        dgConceptos.Rows(Fila).Cells(Me.cTalla.Name).ToolTipText = Nothing
        dgConceptos.Rows(Fila).Cells(Me.cColor.Name).ToolTipText = DatosMatPrima.InformacionColores

        ' Measure and quantity always come straight from the record. Unlike an article, the cost
        ' is written as-is, without being multiplied by the measure quantity.
        dgConceptos.Rows(Fila).Cells(Me.CMedida.Name).Value = DatosMatPrima.NMedida
        dgConceptos.Rows(Fila).Cells(Me.cCantidadMedida.Name).Value = DatosMatPrima.CantidadMedida
        dgConceptos.Rows(Fila).Cells(Me.cPrecio.Name).Value = DatosMatPrima.PrecioCoste.ToString(Aplicacion.Decimales.DecimCompra)

        If Not IsNumeric(ExtraeCampo(dgConceptos.Rows(Fila).Cells(Me.cDto.Name).Value)) Then
            dgConceptos.Rows(Fila).Cells(Me.cDto.Name).Value = IIf(cDto.Tag Is Nothing, 0, cDto.Tag)
        End If

        ' No per-line VAT is taken from a raw material. When per-line VAT is checked, or nothing
        ' is selected in the header combo, the first item of the column's list is used.
        If Not chIvaXLinea.Checked And cbTipoIVA.SelectedIndex >= 0 Then
            dgConceptos.Rows(Fila).Cells(Me.cTipoIva.Name).Value = cbTipoIVA.Text
        Else
            dgConceptos.Rows(Fila).Cells(Me.cTipoIva.Name).Value = CStr(cTipoIva.Items(0))
        End If

        tablaCargada = True

        CalcularImporteFila(Fila)
    End Sub
    ''' <summary>
    ''' The amount is quantity times price, less the discount percentage, which only counts while
    ''' chDescuento is checked. For example, 3 × 10.00 with a 15 discount gives 30.00 − 4.50 =
    ''' 25.50. Non-numeric cells count as 0. The price is written back in the purchase decimal
    ''' format so it matches the amount.
    ''' </summary>
    Private Sub CalcularImporteFila(ByVal Fila As Integer)
        Dim cant As Decimal, precio As Decimal, dto As Decimal
        Dim ImporteFila As Decimal

        cant = TextoNumerico(dgConceptos.Rows(Fila).Cells(Me.cCantidad.Name).Value, "0")
        dto = IIf(chDescuento.Checked, CDec(TextoNumerico(dgConceptos.Rows(Fila).Cells(Me.cDto.Name).Value, "0")), 0) 'Es descuento supone que esta en una opcion no visible y es un al descuento en fila.
        precio = TextoNumerico(dgConceptos.Rows(Fila).Cells(Me.cPrecio.Name).Value, "0")
        ImporteFila = cant * precio
        ImporteFila -= ImporteFila * dto / 100
        dgConceptos.Rows(Fila).Cells(Me.cPrecio.Name).Value = Format(precio, Aplicacion.Decimales.DecimCompra)
        dgConceptos.Rows(Fila).Cells(Me.cImporte.Name).Value = Format(ImporteFila, Aplicacion.Decimales.DecimCompra)
    End Sub
    Private Sub btnEliminarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarArticulo.Click
        If dgConceptos.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
        Else
            ' Each pass either removes the first selected row or deselects it when it is the
            ' new-row placeholder, which cannot be removed. The selection count therefore drops
            ' every time, and the loop ends.
            While dgConceptos.SelectedRows.Count > 0
                If Not dgConceptos.SelectedRows(0).IsNewRow Then
                    dgConceptos.Rows.Remove(dgConceptos.SelectedRows(0))
                Else
                    dgConceptos.SelectedRows(0).Selected = False
                End If
            End While
            ' The form totals are recalculated only after all the removals.
            CalcularImporte()
            CalcularTotal()
        End If
    End Sub
    Private Sub btnAñadirArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirArticulo.Click
        Dim NuevaFila As Integer
        ' A blank row is appended first. With exactly one row selected, a copy of that blank row
        ' is inserted at the selected row's index (InsertCopy takes the source index, then the
        ' destination). The original, now shifted one place down, is then removed. For example,
        ' with row 2 selected and the new row at 5, the copy lands at 2, the original moves to 6,
        ' and row 6 is removed. The result is a blank row just above the selection.
        NuevaFila = dgConceptos.Rows.Add()
        If dgConceptos.SelectedRows.Count = 1 Then
            dgConceptos.Rows.InsertCopy(NuevaFila, dgConceptos.SelectedRows(0).Index)
            dgConceptos.Rows.RemoveAt(NuevaFila + 1)
        End If
    End Sub
    Private Sub dgConceptos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellContentClick

    End Sub

#Region "Eventos"
    ''' <summary>
    ''' There is no Handles clause here or on the next handler, so both run only once attached with
    ''' AddHandler, typically to the grid's editing control. Each passes the text box to
    ''' FormatoTextBox with its own numeric argument.
    ''' </summary>
    Sub editingControlNum_TextChanged(sender As System.Object, e As System.EventArgs)
        FormatoTextBox(sender, 6)
    End Sub
    Sub editingControlCar_TextChanged(sender As System.Object, e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub
#End Region
End Class
