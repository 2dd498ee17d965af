' Manages the line grid (dgConceptos) of a delivery-note form: it switches IVA between a single
' document-wide type and per-line types, works out a retention amount, adds lines from the article
' or raw-material search dialogs, fills and prices each line, and deletes lines. Every path that
' changes lines recalculates each affected row with CalcularImporteFila and then calls
' CalcularImporte followed by CalcularTotal. A change in lbTotal's text in turn triggers
' GenerarVencimientos. The flags modificandoIva, IvaXLineaCompras and TablaCargada are shared form
' state that these handlers set for other members of the class to read.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class dlgDetalleAlbaranSalidaP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checking hides the document-wide IVA panel and shows the per-line column, leaving each row's
    ''' IVA type as it was. Unchecking reverses the visibility and overwrites every row's IVA cell
    ''' with the combo's current text, recalculating each row so amounts follow the single type.
    ''' </summary>
    Private Sub chIvaXLinea_CheckedChanged(sender As Object, e As EventArgs) Handles chIvaXLinea.CheckedChanged
        If chIvaXLinea.Checked Then
            pIva.Visible = False
            IvaXLineaCompras = True
            cTipoIva.Visible = True
        Else
            cTipoIva.Visible = False
            pIva.Visible = True
            IvaXLineaCompras = False
            ' modificandoIva is true only while this loop rewrites cells, so code reacting to
            ' those cell changes can tell them apart from user edits.
            modificandoIva = True
            For Each Linea As DataGridViewRow In dgConceptos.Rows
                Linea.Cells(cTipoIva.Name).Value = cbTipoIVA.Text
                CalcularImporteFila(Linea.Index)
            Next
            modificandoIva = False
        End If
        ' Totals are recomputed in both branches, after any row recalculation, so they always
        ' reflect the final row amounts.
        CalcularImporte()
        CalcularTotal()
    End Sub

    ''' <summary>
    ''' Runs whether or not per-line IVA is checked, so picking a document-wide type also overwrites
    ''' any per-line types already set.
    ''' </summary>
    Private Sub cbTipoIVA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbTipoIVA.SelectedIndexChanged
        modificandoIva = True
        ' The column Tag keeps the current document-wide type alongside the cell values.
        dgConceptos.Columns(cTipoIva.Name).Tag = cbTipoIVA.Text
        For Each Linea As DataGridViewRow In dgConceptos.Rows
            Linea.Cells(cTipoIva.Name).Value = cbTipoIVA.Text
            CalcularImporteFila(Linea.Index)
        Next
        modificandoIva = False
        CalcularImporte()
        CalcularTotal()
    End Sub

    ''' <summary>
    ''' CalcularDescuento is called first so that CalcularImporte and CalcularTotal work with the
    ''' new early-payment discount.
    ''' </summary>
    Private Sub txtDtoPPago_TextChanged(sender As Object, e As EventArgs) Handles txtDtoPPago.TextChanged
        CalcularDescuento()
        CalcularImporte()
        CalcularTotal()
    End Sub

    Private Sub cbTipoRetencion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbTipoRetencion.SelectedIndexChanged
        CalcularRetencion()
    End Sub
    ''' <summary>
    ''' Looks up the selected retention type by name and applies its percentage to the base shown in
    ''' lbBase. Example: Valor 15 and base 200 give 15 × 200 / 100 = 30, shown as "30.00". An
    ''' unknown name gives a 0 percentage, and a non-numeric base is treated as 0, so both show
    ''' "0.00".
    ''' </summary>
    Private Sub CalcularRetencion()
        Dim Porcentaje, Base, Importe As Decimal
        Dim Datos As New DataSet
        ' Single quotes in the name are doubled so a name containing an apostrophe stays inside
        ' the SQL string literal.
        ModuloComun.ConsultaSQL("SELECT * FROM TiposRetencion WHERE Nombre='" & Replace(cbTipoRetencion.Text, "'", "''") & "'", Datos)
        If Datos.Tables(0).Rows.Count > 0 Then
            Porcentaje = ModuloComun.ExtraeCampo(Datos.Tables(0).Rows(0)("Valor"), 0, "dd/MM/yy")
        Else
            Porcentaje = 0
        End If
        ' IIf evaluates both branches; the Decimal conversion of lbBase.Text only happens on the
        ' assignment, after the numeric check has picked the text.
        Base = IIf(IsNumeric(lbBase.Text) = False, 0, lbBase.Text)
        Importe = Porcentaje * Base / 100
        lbImporteRetencion.Text = Format(Importe, "0.00")
    End Sub
    ''' <summary>
    ''' Any path that ends in CalcularTotal and actually changes the displayed total regenerates
    ''' through GenerarVencimientos; an unchanged total text raises no event.
    ''' </summary>
    Private Sub lbTotal_TextChanged(sender As Object, e As EventArgs) Handles lbTotal.TextChanged
        GenerarVencimientos()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then prints using series plus code as one key, e.g. series "A" and
    ''' code "123" give "A123".
    ''' </summary>
    Private Sub btnImprimirEtiq_Click(sender As Object, e As EventArgs)
        If MsgBox("Se van a imprimir todas las etiquetas de los articulos incluidos en el albarán ¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ImpresionEtiquetas.ImprimirEtiqSinTallaColorAlbaran(cbSerie.Text & lbCodigo.Text)
        End If
    End Sub

    ''' <summary>
    ''' Index 1 of cbOrigenDefecto selects the raw-material path, which filters by this supplier and
    ''' allows several picks with quantities; any other index uses the article search, which returns
    ''' one code.
    ''' </summary>
    Private Sub btnBuscarArticulo_Click(sender As Object, e As EventArgs) Handles btnBuscarArticulo.Click
        Dim Fila As Integer
        If cbOrigenDefecto.SelectedIndex = 1 Then
            ' Añadir una línea para cada combinación de este proveedor
            Dim Buscador As New dlgBuscadorMateriasPrimas
            Buscador.NProveedorFiltrar = txtNProveedor.Text
            Buscador.NombreProveedorFiltrar = lblNombre.Text
            Buscador.SeleccionMultiple = True
            Buscador.EspecificarCantidad = True
            Buscador.Owner = Me
            If Buscador.ShowDialog = Windows.Forms.DialogResult.OK Then
                For Each Mat As dsAplicacion.MateriasPrimasRow In Buscador.dtSeleccion
                    ' Añadir materia prima correspondiente a este color
                    Dim MatPrima As New clsDatosMateriaPrima
                    ' Reloads the full raw-material data for the picked colour and this supplier;
                    ' an NMateriaPrima of 0 or less means nothing was found, and that pick adds no
                    ' row.
                    MatPrima.CargarDatosDesdeColumna(Mat.NMateriaPrima, clsDatosMateriaPrima.ColumnasDatos.NMateriaPrima, clsDatosMateriaPrima.TiposBusquedas.Identica, Mat.Color, "", txtNProveedor.Text, False, "")
                    If MatPrima.NMateriaPrima > 0 Then
                        ' Raw materials take their default purchase measure, while articles below
                        ' take their default sale measure.
                        MatPrima.NMedida = MatPrima.NMedidaCompraDefecto
                        MatPrima.CantidadMedida = MatPrima.CantidadMedidaCompraDefecto
                        Fila = NuevaFilaConceptos()
                        AsignarDatosFilaConceptosMateriasPrimas(Fila, MatPrima, Mat.Cantidad, "")
                        ValidarDatosFila(Fila)
                    Else
                        ' Producto inexistente
                    End If
                Next
                ' Totals are recalculated once after all picked rows are added, not after each
                ' row.
                CalcularImporte()
                CalcularTotal()
            End If
            Buscador.Dispose()
        Else
            ' Commits any cell still being edited before the dialog opens and rows are inserted,
            ' so the pending value is not lost or written into a shifted row.
            dgConceptos.EndEdit()
            Dim BuscadorArticulos As New dlgBuscadorArticulos
            Dim Articulo As clsDatosArticulo
            Dim Combinaciones As dsAplicacion.CombinacionesArticuloDataTable
            BuscadorArticulos.Owner = Me
            BuscadorArticulos.ShowDialog()
            ' An empty Codigo means the dialog closed without a choice, and nothing is added.
            If BuscadorArticulos.Codigo <> "" Then
                Articulo = New clsDatosArticulo
                Articulo.CargarDatosDesdeColumna(BuscadorArticulos.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                If Articulo.NArticulo > 0 Then
                    ' Articles with sizes and colours get one row per combination returned by
                    ' AñadirCombinaciones, each row carrying that combination's quantity.
                    If Articulo.UsarTallasColores Then
                        ' Añadir una línea para cada combinación de este articulo
                        Combinaciones = New dsAplicacion.CombinacionesArticuloDataTable
                        Combinaciones = Articulo.AñadirCombinaciones(Articulo.NArticulo)
                        For Each Combinacion As DataRow In Combinaciones.Rows
                            ' The same Articulo object is reloaded for each combination, so the
                            ' properties copied into the row belong to that size and colour.
                            Articulo.CargarDatosDesdeColumna(BuscadorArticulos.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, CStr(Combinacion("Talla")), CStr(Combinacion("Color")), "", "", "", txtNProveedor.Text, "", False, "", "")
                            ' Añadir articulo correspondiente a este color 
                            Articulo.NMedida = Articulo.NMedidaVentaDefecto
                            Articulo.CantidadMedida = Articulo.CantidadMedidaVentaDefecto
                            Fila = NuevaFilaConceptos()
                            AsignarDatosFilaConceptos(Fila, Articulo, CStr(Combinacion("Cantidad")), "", "Artículo")
                            ValidarDatosFila(Fila)
                        Next
                    Else
                        Articulo.NMedida = Articulo.NMedidaVentaDefecto
                        Articulo.CantidadMedida = Articulo.CantidadMedidaVentaDefecto
                        Fila = NuevaFilaConceptos()
                        AsignarDatosFilaConceptos(Fila, Articulo, "", "", "Artículo")
                        ValidarDatosFila(Fila)
                    End If
                    ' Reached only when the article was found, after either the single row or all
                    ' combination rows are in place.
                    CalcularImporte()
                    CalcularTotal()
                End If
            End If
            BuscadorArticulos.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Returns the index of a blank row to fill. With no single selected row, the blank row is
    ''' appended. With exactly one selected row, the appended blank is copied in above the selection
    ''' and the appended original is removed. Example: rows 0–4 with row 2 selected: Add returns 5;
    ''' the copy lands at 2, pushing the selected row to 3 and the appended row to 6; row 6 is
    ''' removed and 3 − 1 = 2 is returned.
    ''' </summary>
    Private Function NuevaFilaConceptos() As Integer
        Dim Fila As Integer
        Fila = dgConceptos.Rows.Add
        If dgConceptos.SelectedRows.Count = 1 Then
            dgConceptos.Rows.InsertCopy(Fila, dgConceptos.SelectedRows(0).Index)
            dgConceptos.Rows.RemoveAt(Fila + 1)
            Fila = dgConceptos.SelectedRows(0).Index - 1
        End If
        Return Fila
    End Function
    ''' <summary>
    ''' Fills one row from an article and prices it. Filtered size and colour are written as given.
    ''' If the row's size/colour is not an existing combination, unfiltered fields fall back to the
    ''' article's own values. If it is a valid combination that differs from what was loaded, the
    ''' article is reloaded for that combination so its codes, measures and price match the row. The
    ''' row Tag holds NArticulo.
    ''' </summary>
    Private Sub AsignarDatosFilaConceptos(ByVal Fila As Integer, ByVal DatosArticulo As clsDatosArticulo, Optional ByVal Cantidad As String = "", Optional ByVal ColumnaOrigen As String = "", Optional ByVal Origen As String = "Artículo")
        dgConceptos.Rows(Fila).Tag = DatosArticulo.NArticulo
        dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value = Origen
        dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = DatosArticulo.Referencia
        dgConceptos.Rows(Fila).Cells(cArticulo.Name).Value = DatosArticulo.Nombre
        If IsNumeric(Cantidad) Then dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value = Cantidad
        If DatosArticulo.TallaFiltrada Then dgConceptos.Rows(Fila).Cells(cTalla.Name).Value = DatosArticulo.Talla
        If DatosArticulo.ColorFiltrado Then dgConceptos.Rows(Fila).Cells(cColor.Name).Value = DatosArticulo.Color
        ' Size and colour cells that were not filtered keep whatever value the row already held,
        ' so this check runs against the row's current cells.
        If Not clsDatosArticulo.ExisteCombinacion(DatosArticulo.NArticulo, dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows(Fila).Cells(cColor.Name).Value) Then
            If Not DatosArticulo.TallaFiltrada Then dgConceptos.Rows(Fila).Cells(cTalla.Name).Value = DatosArticulo.Talla
            If Not DatosArticulo.ColorFiltrado Then dgConceptos.Rows(Fila).Cells(cColor.Name).Value = DatosArticulo.Color
        Else
            If dgConceptos.Rows(Fila).Cells(cTalla.Name).Value <> DatosArticulo.Talla Or dgConceptos.Rows(Fila).Cells(cColor.Name).Value <> DatosArticulo.Color Then
                DatosArticulo.CargarDatosDesdeColumna(DatosArticulo.NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows(Fila).Cells(cColor.Name).Value, "", "", "", txtNProveedor.Text, "", False, "", "")
            End If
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
        ' A filtered measure is used as loaded. Otherwise, a measure already in the row is kept
        ' with its units from the combination when valid; if it is not valid, the default purchase
        ' measure and its units are used.
        If DatosArticulo.MedidaFiltrada Then
            dgConceptos.Rows(Fila).Cells(CMedida.Name).Value = DatosArticulo.NMedida
            dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value = CStr(DatosArticulo.CantidadMedida)
        Else
            If clsDatosArticulo.ExisteMedida(DatosArticulo.NArticulo, dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows(Fila).Cells(cColor.Name).Value, dgConceptos.Rows(Fila).Cells(CMedida.Name).Value) Then
                dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value = clsDatosArticulo.CantidadMedidaCombinacion(DatosArticulo.NArticulo, dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows(Fila).Cells(cColor.Name).Value, dgConceptos.Rows(Fila).Cells(CMedida.Name).Value)
            Else
                dgConceptos.Rows(Fila).Cells(CMedida.Name).Value = DatosArticulo.NMedidaCompraDefecto
                dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value = DatosArticulo.CantidadMedidaCompraDefecto
            End If
        End If
        ' Unit price is the cost price times the units per measure, with "1" passed as the
        ' fallback text when the units cell is not numeric. Example: cost 2.50 with 12 units gives
        ' 30.00; a blank units cell gives 2.50.
        dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = (DatosArticulo.PrecioCoste * CDec(ModuloComun.TextoNumerico(CStr(dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value), "1", -1, False))).ToString(Aplicacion.Decimales.DecimCompra)
        ' The discount is set only when the cell holds no number yet, so an existing discount
        ' survives a reassignment; the default is cDto.Tag, or 0 when the Tag is empty.
        If Not IsNumeric(ModuloComun.ExtraeCampo(dgConceptos.Rows(Fila).Cells(cDto.Name).Value, "", "dd/MM/yy")) Then dgConceptos.Rows(Fila).Cells(cDto.Name).Value = IIf(cDto.Tag Is Nothing, 0, cDto.Tag)
        ' In per-line mode, the article's own IVA type is used when it has one. In document-wide
        ' mode, the combo is used when something is selected. Every other case takes the first
        ' item of the column's list.
        If chIvaXLinea.Checked And ModuloComun.ExtraeCampo(DatosArticulo.TipoIVA, "", "dd/MM/yy") <> "" Then
            dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = DatosArticulo.TipoIVA
        ElseIf Not chIvaXLinea.Checked And cbTipoIVA.SelectedIndex >= 0 Then
            dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = cbTipoIVA.Text
        Else
            dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = CStr(cTipoIva.Items(0))
        End If
        ' TablaCargada is set before the row is calculated and its stock locations are checked.
        TablaCargada = True
        CalcularImporteFila(Fila)
        ComprobarUbicacionesArticulo(Fila)
    End Sub
    ''' <summary>
    ''' Raw-material version of the row fill. Size is always blank, the name shown prefers the
    ''' supplier's name, and article and customer barcodes are cleared. The measure and units are
    ''' taken as loaded, and the price is the cost price without multiplying by the units per
    ''' measure.
    ''' </summary>
    Private Sub AsignarDatosFilaConceptosMateriasPrimas(ByVal Fila As Integer, ByVal DatosMatPrima As clsDatosMateriaPrima, Optional ByVal Cantidad As String = "", Optional ByVal ColumnaOrigen As String = "")
        dgConceptos.Rows(Fila).Tag = DatosMatPrima.NMateriaPrima
        dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value = "Mat. Prima"
        dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = DatosMatPrima.Referencia
        dgConceptos.Rows(Fila).Cells(cArticulo.Name).Value = IIf(DatosMatPrima.NombreProveedor <> "", DatosMatPrima.NombreProveedor, DatosMatPrima.Nombre)
        If IsNumeric(Cantidad) Then dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value = Cantidad
        dgConceptos.Rows(Fila).Cells(cTalla.Name).Value = ""
        If DatosMatPrima.ColorFiltrado Then dgConceptos.Rows(Fila).Cells(cColor.Name).Value = DatosMatPrima.Color
        ' Same colour logic as for articles: an invalid colour falls back to the loaded colour
        ' when no colour was filtered. A valid but different colour reloads the data and refreshes
        ' the shown name.
        If Not clsMateriasPrimas.ExisteCombinacion(DatosMatPrima.NMateriaPrima, dgConceptos.Rows(Fila).Cells(cColor.Name).Value) Then
            If Not DatosMatPrima.ColorFiltrado Then dgConceptos.Rows(Fila).Cells(cColor.Name).Value = DatosMatPrima.Color
        Else
            If dgConceptos.Rows(Fila).Cells(cColor.Name).Value <> DatosMatPrima.Color Then
                DatosMatPrima.CargarDatosDesdeColumna(DatosMatPrima.NMateriaPrima, clsDatosMateriaPrima.ColumnasDatos.NMateriaPrima, clsDatosMateriaPrima.TiposBusquedas.Identica, dgConceptos.Rows(Fila).Cells(cColor.Name).Value, "", txtNProveedor.Text, False, "")
                dgConceptos.Rows(Fila).Cells(cArticulo.Name).Value = IIf(DatosMatPrima.NombreProveedor <> "", DatosMatPrima.NombreProveedor, DatosMatPrima.Nombre)
            End If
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
        dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = DatosMatPrima.PrecioCoste.ToString(Aplicacion.Decimales.DecimCompra)
        If Not IsNumeric(ModuloComun.ExtraeCampo(dgConceptos.Rows(Fila).Cells(cDto.Name).Value, "", "dd/MM/yy")) Then dgConceptos.Rows(Fila).Cells(cDto.Name).Value = IIf(cDto.Tag Is Nothing, 0, cDto.Tag)
        ' There is no per-line branch here, so in per-line mode a raw material always gets the
        ' first IVA type in the column's list.
        If Not chIvaXLinea.Checked And cbTipoIVA.SelectedIndex >= 0 Then
            dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = cbTipoIVA.Text
        Else
            dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = CStr(cTipoIva.Items(0))
        End If
        TablaCargada = True
        CalcularImporteFila(Fila)
        ComprobarUbicacionesArticulo(Fila)
    End Sub
    ''' <summary>
    ''' Line amount is quantity × price less the discount percentage. The discount applies only when
    ''' both chValorado and chDescuento are checked. Example: 3 × 10.00 with 15% gives 30 − 4.5 =
    ''' 25.50. Non-numeric quantity or price count as 0, and the price cell is rewritten in the
    ''' purchase decimal format.
    ''' </summary>
    Private Sub CalcularImporteFila(ByVal Fila As Integer)
        Dim Cantidad, Precio, Dto, Importe As Decimal
        Cantidad = ModuloComun.TextoNumerico(CStr(dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value), "0", -1, False)
        Dto = If(chValorado.Checked, CDec(IIf(chDescuento.Checked, CDec(ModuloComun.TextoNumerico(CStr(dgConceptos.Rows(Fila).Cells(cDto.Name).Value), "0", -1, False)), 0)), 0)
        Precio = ModuloComun.TextoNumerico(CStr(dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value), "0", -1, False)
        Importe = Cantidad * Precio
        Importe -= Importe * Dto / 100
        dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = Format(Precio, Aplicacion.Decimales.DecimCompra)
        dgConceptos.Rows(Fila).Cells(cImporte.Name).Value = Format(Importe, Aplicacion.Decimales.DecimCompra)
    End Sub

    Private Sub btnEliminarArticulo_Click(sender As Object, e As EventArgs) Handles btnEliminarArticulo.Click
        If dgConceptos.SelectedRows.Count < 1 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
        Else
            ' Always takes SelectedRows(0) because the collection shrinks on each removal. The
            ' uncommitted new row cannot be removed, so it is deselected instead; otherwise the
            ' loop would never end.
            While dgConceptos.SelectedRows.Count > 0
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

    ''' <summary>
    ''' Uses the same insert-above-selection steps as NuevaFilaConceptos, but leaves the blank row
    ''' unfilled and does not return its index.
    ''' </summary>
    Private Sub btnAñadirArticulo_Click(sender As Object, e As EventArgs) Handles btnAñadirArticulo.Click
        Dim IndiceFila As Integer

        IndiceFila = dgConceptos.Rows.Add
        If dgConceptos.SelectedRows.Count = 1 Then
            dgConceptos.Rows.InsertCopy(IndiceFila, dgConceptos.SelectedRows(0).Index)
            dgConceptos.Rows.RemoveAt(IndiceFila + 1)
        End If
    End Sub

    Private Sub dgConceptos_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgConceptos.CellValueChanged
        ' Negative row indexes come from header cells and are ignored.
        If e.RowIndex < 0 Then Exit Sub
        If e.ColumnIndex = cOrigen.Index Then
            ' Only the value "Semielab." makes the stock-locations cell read-only; changing the
            ' origin to anything else does not clear that flag.
            If dgConceptos.Rows(e.RowIndex).Cells(cOrigen.Name).Value = "Semielab." Then
                dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).ReadOnly = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Public so they can be attached to the grid's editing text boxes; the two handlers differ
    ''' only in the number passed to FormatoTextBox.
    ''' </summary>
    Public Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        ModuloComun.FormatoTextBox(sender, 6)
    End Sub
    Public Sub editingControlCar_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        ModuloComun.FormatoTextBox(sender, 55)
    End Sub
End Class
