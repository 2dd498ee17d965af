' Builds and prices the purchase-order line grid dgConceptos and keeps the order totals in step
' with it. The search button loads an article or raw material, together with its sizes, colours,
' measures and cost. NuevaFilaConceptos places a blank row, one of the AsignarDatos methods fills
' it, ValidarDatosFila checks it, and CalcularImporteFila prices it. Any change to the lines, the
' VAT choice or the prompt-payment discount then runs CalcularImporte and CalcularTotal in that
' order. The total label's change event regenerates the due dates. The shared flags
' modificandoIva, ivaxlineaCompras and TablaCargada are set here around those recalculations.
Partial Public Class dlgDetallePedidoEntrada
  Inherits System.Windows.Forms.Form

  Private Sub CalcularRetencion()
    Dim dt As New DataSet
    Dim PorRet, Base, Ret As Decimal
    ' Single quotes in the selected name are doubled so the name stays inside the SQL string
    ' literal.
    ConsultaSQL("SELECT * FROM TiposRetencion WHERE Nombre='" & Replace(cbTipoRetencion.Text, "'", "''") & "'", dt)
    If dt.Tables(0).Rows.Count > 0 Then
      ' Only the first matching row is used, and ExtraeCampo falls back to 0 when Valor gives
      ' nothing usable.
      PorRet = CDec(ExtraeCampo(dt.Tables(0).Rows(0).Item("Valor"), 0, "dd/MM/yy"))
    Else
      PorRet = 0
    End If

    ' A blank or non-numeric base counts as 0, so the withholding becomes 0.00 instead of raising
    ' a conversion error.
    Base = CDec(IIf(Not IsNumeric(lbBase.Text), 0, lbBase.Text))
    'Formula de calculo de retencion
    Ret = PorRet * Base / 100
    'Asignamos el valor formateado al label
    lbImporteRetencion.Text = Format(Ret, "0.00")
  End Sub

  ''' <summary>
  ''' The discount is recalculated first because the line sum and the grand total both depend on it.
  ''' </summary>
  Private Sub txtDtoPPago_TextChanged(sender As Object, e As EventArgs) Handles txtDtoPPago.TextChanged
    CalcularDescuento()
    CalcularImporte()
    CalcularTotal()
  End Sub

  Private Sub chIvaXLinea_CheckedChanged(sender As Object, e As EventArgs) Handles chIvaXLinea.CheckedChanged
    ' In per-line mode the order-wide VAT panel is hidden and each row's own VAT column is shown
    ' and used.
    If chIvaXLinea.Checked Then
      pIva.Visible = False
      ivaxlineaCompras = True
      cTipoIva.Visible = True
    Else
      ' Leaving per-line mode overwrites every row's VAT with the order-wide combo value, so any
      ' per-line choices are lost.
      cTipoIva.Visible = False
      pIva.Visible = True
      ivaxlineaCompras = False
      ' modificandoIva stays True only while the loop writes the VAT cells and reprices each row,
      ' and is cleared right after.
      modificandoIva = True
      For Each filaconceptos As DataGridViewRow In dgConceptos.Rows
        filaconceptos.Cells(cTipoIva.Name).Value = cbTipoIVA.Text
        CalcularImporteFila(filaconceptos.Index)
      Next
      modificandoIva = False
    End If
    ' Both branches finish by recomputing the order sum and then the total.
    CalcularImporte()
    CalcularTotal()
  End Sub

  Private Sub lbTotal_TextChanged(sender As Object, e As EventArgs) Handles lbTotal.TextChanged
    ' Every change to the total label's text regenerates the due dates, so each CalcularTotal that
    ' alters the total also redoes them.
    GenerarVencimientos()
  End Sub

  Private Sub cbTipoIVA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbTipoIVA.SelectedIndexChanged
    modificandoIva = True
    ' The column Tag keeps the chosen VAT type as the column's current value.
    dgConceptos.Columns(cTipoIva.Name).Tag = cbTipoIVA.Text
    ' This applies the VAT type to every row whether or not per-line mode is on.
    For Each filaconceptos As DataGridViewRow In dgConceptos.Rows
      filaconceptos.Cells(cTipoIva.Name).Value = cbTipoIVA.Text
      CalcularImporteFila(filaconceptos.Index)
    Next
    modificandoIva = False
    CalcularImporte()
    CalcularTotal()
  End Sub

  Private Sub txtNProveedor_TextChanged(sender As Object, e As EventArgs) Handles txtNProveedor.TextChanged
    FormatoTextBox(sender, 1)
  End Sub

  Private Sub btnBuscarArticulo_Click(sender As Object, e As EventArgs) Handles btnBuscarArticulo.Click
    ' Holds the index of each row created by NuevaFilaConceptos so the row can then be filled and
    ' validated.
    Dim fConceptos As Integer
    'Si estamos seleccionando una materia prima
    If cbOrigenDefecto.SelectedIndex = 1 Then
      'Guardamos el valor del proveedor
      Dim SelectArticulos As New dlgBuscadorMateriasPrimas
      ' The raw-material search is filtered by the current supplier and returns several items,
      ' each with its own quantity.
      SelectArticulos.NProveedorFiltrar = txtNProveedor.Text
      SelectArticulos.NombreProveedorFiltrar = lblNombre.Text
      SelectArticulos.SeleccionMultiple = True
      SelectArticulos.EspecificarCantidad = True
      SelectArticulos.Owner = Me
      If SelectArticulos.ShowDialog = Windows.Forms.DialogResult.OK Then
        For Each FMPrima As dsAplicacion.MateriasPrimasRow In SelectArticulos.dtSeleccion
          Dim DatosMatPrima As New clsDatosMateriaPrima
          ' Each pick is reloaded by exact number and colour for this supplier, and a pick that
          ' comes back with NMateriaPrima 0 is skipped.
          DatosMatPrima.CargarDatosDesdeColumna(FMPrima.NMateriaPrima, clsDatosMateriaPrima.ColumnasDatos.NMateriaPrima, clsDatosMateriaPrima.TiposBusquedas.Identica, FMPrima.Color, "", txtNProveedor.Text, False, "")
          If DatosMatPrima.NMateriaPrima > 0 Then
            ' The row starts with the item's default purchase measure and its quantity per
            ' measure.
            DatosMatPrima.NMedida = DatosMatPrima.NMedidaCompraDefecto
            DatosMatPrima.CantidadMedida = DatosMatPrima.CantidadMedidaCompraDefecto
            fConceptos = NuevaFilaConceptos()
            AsignarDatosFilaConceptosMateriasPrimas(fConceptos, DatosMatPrima, FMPrima.Cantidad, "", "")
            ValidarDatosFila(fConceptos)
          End If
        Next
        ' Totals are recomputed once after all rows are added, not once per row.
        CalcularImporte()
        CalcularTotal()
      End If
      SelectArticulos.Dispose()
    Else
      ' EndEdit commits any cell still being edited before the dialog opens and rows are inserted.
      dgConceptos.EndEdit()
      Dim SelectArticulos As New dlgBuscadorArticulos
      SelectArticulos.Owner = Me
      SelectArticulos.ShowDialog()
      ' An empty Codigo means the dialog closed without a choice, and nothing is added.
      If SelectArticulos.Codigo <> "" Then
        Dim DatosArticulo As New clsDatosArticulo
        DatosArticulo.CargarDatosDesdeColumna(SelectArticulos.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
        If DatosArticulo.NArticulo > 0 Then
          ' An article with sizes and colours gets one row per combination, each with that
          ' combination's quantity. For example, two combinations give two rows.
          If DatosArticulo.UsarTallasColores Then
            Dim dtCombinaciones As New dsAplicacion.CombinacionesArticuloDataTable
            dtCombinaciones = DatosArticulo.AñadirCombinaciones(DatosArticulo.NArticulo)
            For Each filadtCombinaciones As DataRow In dtCombinaciones.Rows
              ' The article data is reloaded for each combination's size and colour, so price and
              ' codes match that combination.
              DatosArticulo.CargarDatosDesdeColumna(SelectArticulos.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, filadtCombinaciones.Item("Talla"), filadtCombinaciones.Item("Color"), "", "", "", txtNProveedor.Text, "", False, "", "")
              DatosArticulo.NMedida = DatosArticulo.NMedidaCompraDefecto
              DatosArticulo.CantidadMedida = DatosArticulo.CantidadMedidaCompraDefecto
              fConceptos = NuevaFilaConceptos()
              AsignarDatosFilaConceptos(fConceptos, DatosArticulo, filadtCombinaciones.Item("Cantidad"), "")
              ValidarDatosFila(fConceptos)
            Next
          Else
            DatosArticulo.NMedida = DatosArticulo.NMedidaCompraDefecto
            DatosArticulo.CantidadMedida = DatosArticulo.CantidadMedidaCompraDefecto

            fConceptos = NuevaFilaConceptos()
            ' An empty quantity is not numeric, so the quantity cell is left as it was.
            AsignarDatosFilaConceptos(fConceptos, DatosArticulo, "", "")
            ValidarDatosFila(fConceptos)
          End If
          CalcularImporte()
          CalcularTotal()
        End If
      End If
      SelectArticulos.Dispose()
    End If
  End Sub

  ''' <summary>
  ''' Returns the index of a new blank row. With exactly one row selected, the blank row goes just
  ''' above it; with none or several, it stays at the end. For example, with rows 0 to 4 and row 2
  ''' selected, Add gives 5. InsertCopy(5, 2) puts a copy of that blank row at 2, which moves the
  ''' selection to 3 and the original blank to 6. RemoveAt(6) removes it, and the result is 3 - 1 =
  ''' 2.
  ''' </summary>
  Private Function NuevaFilaConceptos() As Integer
    'Primero crea la fila
    Dim nfila As Integer = dgConceptos.Rows.Add()
    'Mira si hay alguna seleccionada
    If dgConceptos.SelectedRows.Count = 1 Then
      'Copia la fila seleccionada en la nueva que hemos creado al final 
      dgConceptos.Rows.InsertCopy(nfila, dgConceptos.SelectedRows(0).Index)
      'Elimina la copia que hemos hecho al final 
      dgConceptos.Rows.RemoveAt(nfila + 1)
      'Actualiza la referencia a la nueva fila que hemos creado en la posicion a la que la hemos insertado
      nfila = dgConceptos.SelectedRows(0).Index - 1
    End If
    ' The caller must use this index, not the selection, because the selected row has moved down
    ' by one.
    Return nfila
  End Function

  Private Sub AsignarDatosFilaConceptos(ByVal Fila As Integer, ByVal DatosArticulo As clsDatosArticulo, ByVal Cantidad As String, Optional ByVal ColumnaOrigen As String = "")
    ' The row Tag holds the article number and identifies which article the line refers to.
    dgConceptos.Rows.Item(Fila).Tag = DatosArticulo.NArticulo
    dgConceptos.Rows.Item(Fila).Cells(cOrigen.Name).Value = "Artículo"
    dgConceptos.Rows.Item(Fila).Cells(cReferencia.Name).Value = DatosArticulo.Referencia
    dgConceptos.Rows.Item(Fila).Cells(cArticulo.Name).Value = DatosArticulo.Nombre
    ' Size, colour and quantity cells are only overwritten when given or filtered, so a reused row
    ' keeps its earlier values as candidates.
    If IsNumeric(Cantidad) Then dgConceptos.Rows.Item(Fila).Cells(cCantidad.Name).Value = Cantidad
    If DatosArticulo.TallaFiltrada Then dgConceptos.Rows.Item(Fila).Cells(cTalla.Name).Value = DatosArticulo.Talla
    If DatosArticulo.ColorFiltrado Then dgConceptos.Rows.Item(Fila).Cells(cColor.Name).Value = DatosArticulo.Color

    ' If the size and colour now in the cells are not a valid combination, any unfiltered ones are
    ' reset to the loaded article's. A valid combination that differs from the loaded data makes
    ' the data reload for it, so the codes and price below match the cells.
    If Not clsDatosArticulo.ExisteCombinacion(DatosArticulo.NArticulo, dgConceptos.Rows.Item(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows.Item(Fila).Cells(cColor.Name).Value) Then
      'Restablecemos los datos
      If Not DatosArticulo.TallaFiltrada Then dgConceptos.Rows.Item(Fila).Cells(cTalla.Name).Value = DatosArticulo.Talla
      If Not DatosArticulo.ColorFiltrado Then dgConceptos.Rows.Item(Fila).Cells(cColor.Name).Value = DatosArticulo.Color
    ElseIf (dgConceptos.Rows.Item(Fila).Cells(cTalla.Name).Value <> DatosArticulo.Talla Or dgConceptos.Rows.Item(Fila).Cells(cColor.Name).Value <> DatosArticulo.Color) Then
      DatosArticulo.CargarDatosDesdeColumna(DatosArticulo.NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos.Rows.Item(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows.Item(Fila).Cells(cColor.Name).Value, "", "", "", txtNProveedor.Text, "", False, "", "")
    End If
    ' The tooltips are set after any reload, so they describe the combination actually shown.
    dgConceptos.Rows.Item(Fila).Cells(cReferencia.Name).ToolTipText = DatosArticulo.InformacionArticulo

    dgConceptos.Rows.Item(Fila).Cells(cCodBarras.Name).Value = DatosArticulo.CodBarras
    dgConceptos.Rows.Item(Fila).Cells(cCodBarras2.Name).Value = DatosArticulo.CodBarras2
    dgConceptos.Rows.Item(Fila).Cells(cReferenciaCliente.Name).Value = DatosArticulo.ReferenciaCliente
    dgConceptos.Rows.Item(Fila).Cells(cCodBarrasCliente.Name).Value = DatosArticulo.CodBarrasCliente
    dgConceptos.Rows.Item(Fila).Cells(cReferenciaProveedor.Name).Value = DatosArticulo.ReferenciaProveedor
    dgConceptos.Rows.Item(Fila).Cells(cCodBarrasProveedor.Name).Value = DatosArticulo.CodBarrasProveedor
    dgConceptos.Rows.Item(Fila).Cells(cArticulo.Name).ToolTipText = DatosArticulo.InformacionArticulo
    dgConceptos.Rows.Item(Fila).Cells(cTalla.Name).ToolTipText = DatosArticulo.InformacionTallas
    dgConceptos.Rows.Item(Fila).Cells(cColor.Name).ToolTipText = DatosArticulo.InformacionColores
    dgConceptos.Rows.Item(Fila).Cells(CMedida.Name).ToolTipText = DatosArticulo.InformacionMedidas

    ' A filtered measure is taken as loaded. Otherwise the measure already in the cell is kept if
    ' it exists for this combination, and its quantity per measure is looked up. If it does not
    ' exist, the purchase defaults are used.
    If DatosArticulo.MedidaFiltrada Then
      dgConceptos.Rows.Item(Fila).Cells(CMedida.Name).Value = DatosArticulo.NMedida
      dgConceptos.Rows.Item(Fila).Cells(cCantidadMedida.Name).Value = CStr(DatosArticulo.CantidadMedida)
    Else
      If clsDatosArticulo.ExisteMedida(DatosArticulo.NArticulo, dgConceptos.Rows.Item(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows.Item(Fila).Cells(cColor.Name).Value, dgConceptos.Rows.Item(Fila).Cells(CMedida.Name).Value) Then
        dgConceptos.Rows.Item(Fila).Cells(cCantidadMedida.Name).Value = clsDatosArticulo.CantidadMedidaCombinacion(DatosArticulo.NArticulo, dgConceptos.Rows.Item(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows.Item(Fila).Cells(cColor.Name).Value, dgConceptos.Rows.Item(Fila).Cells(CMedida.Name).Value)
      Else
        dgConceptos.Rows.Item(Fila).Cells(CMedida.Name).Value = DatosArticulo.NMedidaCompraDefecto
        dgConceptos.Rows.Item(Fila).Cells(cCantidadMedida.Name).Value = DatosArticulo.CantidadMedidaCompraDefecto
      End If
    End If
    ' The unit price is the cost times the quantity per measure, which counts as 1 when not
    ' numeric. For example, a cost of 2.50 with 12 per measure gives 30.00, formatted with the
    ' purchase decimals.
    dgConceptos.Rows.Item(Fila).Cells(cPrecio.Name).Value = (DatosArticulo.PrecioCoste * CDec(TextoNumerico(dgConceptos.Rows.Item(Fila).Cells(cCantidadMedida.Name).Value, "1", -1, False))).ToString(Aplicacion.Decimales.DecimCompra)
    ' A missing or non-numeric discount takes the column's default from its Tag, or 0 when the Tag
    ' is Nothing.
    If Not IsNumeric(ExtraeCampo(dgConceptos.Rows.Item(Fila).Cells(cDto.Name).Value, "", "dd/MM/yy")) Then dgConceptos.Rows.Item(Fila).Cells(cDto.Name).Value = IIf(cDto.Tag Is Nothing, 0, cDto.Tag)

    ' The VAT type is chosen in this order: in per-line mode, the article's own type if it has
    ' one; in order-wide mode, the combo's type if one is selected; otherwise the first item of
    ' the VAT column.
    If chIvaXLinea.Checked And ExtraeCampo(DatosArticulo.TipoIVA, "", "dd/MM/yy") <> "" Then
      dgConceptos.Rows.Item(Fila).Cells(cTipoIva.Name).Value = DatosArticulo.TipoIVA
    ElseIf Not chIvaXLinea.Checked And cbTipoIVA.SelectedIndex >= 0 Then
      dgConceptos.Rows.Item(Fila).Cells(cTipoIva.Name).Value = cbTipoIVA.Text
    Else
      dgConceptos.Rows.Item(Fila).Cells(cTipoIva.Name).Value = CStr(cTipoIva.Items(0))
    End If
    ' TablaCargada is set before the row is priced.
    TablaCargada = True
    CalcularImporteFila(Fila)
  End Sub

  ''' <summary>
  ''' Does the same as AsignarDatosFilaConceptos for raw materials. These have no size, so the size
  ''' cell is cleared, and only colour is checked against the material's combinations.
  ''' </summary>
  Private Sub AsignarDatosFilaConceptosMateriasPrimas(ByVal Fila As Integer, ByVal DatosMatPrima As clsDatosMateriaPrima, ByVal Cantidad As String, Optional ByVal ColumnaOrigen As String = "", Optional ByVal Col As String = "")
    ' The row Tag holds the raw material number.
    dgConceptos.Rows.Item(Fila).Tag = DatosMatPrima.NMateriaPrima
    dgConceptos.Rows.Item(Fila).Cells(cOrigen.Name).Value = "Mat. Prima"
    dgConceptos.Rows.Item(Fila).Cells(cReferencia.Name).Value = DatosMatPrima.Referencia
    ' The supplier's own name for the material is preferred over the internal name when it is not
    ' empty.
    dgConceptos.Rows.Item(Fila).Cells(cArticulo.Name).Value = IIf(DatosMatPrima.NombreProveedor <> "", DatosMatPrima.NombreProveedor, DatosMatPrima.Nombre)
    If IsNumeric(Cantidad) Then dgConceptos.Rows.Item(Fila).Cells(cCantidad.Name).Value = Cantidad
    dgConceptos.Rows.Item(Fila).Cells(cTalla.Name).Value = ""
    If DatosMatPrima.ColorFiltrado Then dgConceptos.Rows.Item(Fila).Cells(cColor.Name).Value = DatosMatPrima.Color

    If Not clsMateriasPrimas.ExisteCombinacion(DatosMatPrima.NMateriaPrima, dgConceptos.Rows.Item(Fila).Cells(cColor.Name).Value) Then
      'Restablecemos los datos
      If Not DatosMatPrima.ColorFiltrado Then dgConceptos.Rows.Item(Fila).Cells(cColor.Name).Value = DatosMatPrima.Color
    ElseIf dgConceptos.Rows.Item(Fila).Cells(cColor.Name).Value <> DatosMatPrima.Color Then
      ' Reloading for the colour in the cell also refreshes the displayed name, which can differ
      ' per colour.
      DatosMatPrima.CargarDatosDesdeColumna(DatosMatPrima.NMateriaPrima, clsDatosMateriaPrima.ColumnasDatos.NMateriaPrima, clsDatosMateriaPrima.TiposBusquedas.Identica, dgConceptos.Rows.Item(Fila).Cells(cColor.Name).Value, "", txtNProveedor.Text, False, "")
      dgConceptos.Rows.Item(Fila).Cells(cArticulo.Name).Value = IIf(DatosMatPrima.NombreProveedor <> "", DatosMatPrima.NombreProveedor, DatosMatPrima.Nombre)
    End If
    dgConceptos.Rows.Item(Fila).Cells(cReferencia.Name).ToolTipText = DatosMatPrima.InformacionMateriaPrima

    ' Article and customer codes do not apply to raw materials and are cleared, so nothing from a
    ' reused row remains.
    dgConceptos.Rows.Item(Fila).Cells(cCodBarras.Name).Value = ""
    dgConceptos.Rows.Item(Fila).Cells(cCodBarras2.Name).Value = ""
    dgConceptos.Rows.Item(Fila).Cells(cReferenciaCliente.Name).Value = ""
    dgConceptos.Rows.Item(Fila).Cells(cCodBarrasCliente.Name).Value = ""
    dgConceptos.Rows.Item(Fila).Cells(cReferenciaProveedor.Name).Value = DatosMatPrima.ReferenciaProveedor
    dgConceptos.Rows.Item(Fila).Cells(cCodBarrasProveedor.Name).Value = DatosMatPrima.CodBarrasProveedor
    dgConceptos.Rows.Item(Fila).Cells(cArticulo.Name).ToolTipText = DatosMatPrima.InformacionMateriaPrima
    dgConceptos.Rows.Item(Fila).Cells(cTalla.Name).ToolTipText = Nothing
    dgConceptos.Rows.Item(Fila).Cells(cColor.Name).ToolTipText = DatosMatPrima.InformacionColores
    ' The measure comes straight from the loaded data, which the caller has already set to the
    ' purchase default.
    dgConceptos.Rows.Item(Fila).Cells(CMedida.Name).Value = DatosMatPrima.NMedida
    dgConceptos.Rows.Item(Fila).Cells(cCantidadMedida.Name).Value = DatosMatPrima.CantidadMedida
    ' Unlike articles, the price is the plain cost and is not multiplied by the quantity per
    ' measure.
    dgConceptos.Rows.Item(Fila).Cells(cPrecio.Name).Value = DatosMatPrima.PrecioCoste.ToString(Aplicacion.Decimales.DecimCompra)
    If Not IsNumeric(ExtraeCampo(dgConceptos.Rows.Item(Fila).Cells(cDto.Name).Value, "", "dd/MM/yy")) Then dgConceptos.Rows.Item(Fila).Cells(cDto.Name).Value = IIf(cDto.Tag Is Nothing, 0, cDto.Tag)

    ' In per-line mode raw materials always get the first VAT item, because no per-material VAT
    ' type is read here.
    If Not chIvaXLinea.Checked And cbTipoIVA.SelectedIndex >= 0 Then
      dgConceptos.Rows.Item(Fila).Cells(cTipoIva.Name).Value = cbTipoIVA.Text
    Else
      dgConceptos.Rows.Item(Fila).Cells(cTipoIva.Name).Value = CStr(cTipoIva.Items(0))
    End If
    TablaCargada = True
    CalcularImporteFila(Fila)
  End Sub

  ''' <summary>
  ''' Line amount = quantity × price less the discount percentage. Non-numeric cells count as 0. For
  ''' example, 3 × 10.00 with a 10% discount gives 30 − 3 = 27.00.
  ''' </summary>
  Private Sub CalcularImporteFila(ByVal Fila As Integer)
    Dim Cantidad As Decimal = CDec(TextoNumerico(dgConceptos.Rows.Item(Fila).Cells(cCantidad.Name).Value, "0", -1, False))
    ' The discount only counts when both chValorado and chDescuento are checked; otherwise it is
    ' 0.
    Dim PorDto As Decimal = If(chValorado.Checked, CDec(IIf(chDescuento.Checked, CDec(TextoNumerico(dgConceptos.Rows.Item(Fila).Cells(cDto.Name).Value, "0", -1, False)), 0)), 0)
    Dim Precio As Decimal = CDec(TextoNumerico(dgConceptos.Rows.Item(Fila).Cells(cPrecio.Name).Value, "0", -1, False))
    Dim Total As Decimal = Cantidad * Precio
    Total -= (Total * PorDto) / 100
    ' The price is written back so that it always shows in the purchase decimal format.
    dgConceptos.Rows.Item(Fila).Cells(cPrecio.Name).Value = Format(Precio, Aplicacion.Decimales.DecimCompra)
    dgConceptos.Rows.Item(Fila).Cells(cImporte.Name).Value = Format(Total, Aplicacion.Decimales.DecimCompra)
  End Sub

  Private Sub btnEliminarArticulo_Click(sender As Object, e As EventArgs) Handles btnEliminarArticulo.Click
    If dgConceptos.SelectedRows.Count < 1 Then
      MsgBox("Seleccione una o mas filas para eliminarlas", vbInformation)
    Else
      ' Rows are removed one at a time through SelectedRows(0), because the selection shrinks with
      ' each removal.
      While dgConceptos.SelectedRows.Count > 0
        ' The grid's new-row placeholder cannot be removed, so it is deselected instead, which
        ' still lets the loop end.
        If Not dgConceptos.SelectedRows(0).IsNewRow Then
          dgConceptos.Rows.Remove(dgConceptos.SelectedRows(0))
        Else
          dgConceptos.SelectedRows(0).Selected = False
        End If
      End While
      CalcularImporte()
      CalcularTotal()
    End If
  End Sub

  Private Sub btnAñadirArticulo_Click(sender As Object, e As EventArgs) Handles btnAñadirArticulo.Click
    ' Uses the same insert-above-the-selection steps as NuevaFilaConceptos but does not return the
    ' index and does not fill or price the row.
    Dim nfila As Integer = dgConceptos.Rows.Add()
    If dgConceptos.SelectedRows.Count = 1 Then
      dgConceptos.Rows.InsertCopy(nfila, dgConceptos.SelectedRows(0).Index)
      dgConceptos.Rows.RemoveAt(nfila + 1)
    End If
  End Sub

  Private Sub dgConceptos_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgConceptos.CellValueChanged
  End Sub

  Private Sub dgConceptos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgConceptos.CellContentClick
  End Sub

  ''' <summary>
  ''' This handler has no Handles clause, so it runs only for editing controls it is attached to at
  ''' run time.
  ''' </summary>
  Public Sub editingControlNum_TextChanged(sender As Object, e As EventArgs)
    FormatoTextBox(sender, 6)
  End Sub

  Public Sub editingControlCar_TextChanged(sender As Object, e As EventArgs)
    FormatoTextBox(sender, 55)
  End Sub

End Class
