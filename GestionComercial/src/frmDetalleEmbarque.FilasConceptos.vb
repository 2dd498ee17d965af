' Manages the concept lines grid (dgConceptos) of the shipment detail form: it adds rows from the
' article and raw-material search dialogs, fills each row's cells, works out each row's amount,
' and reruns the form's calculations when the VAT type, prompt-payment discount or withholding
' type changes. New rows come from NuevaFilaConceptos, then AsignarDatosFilaConceptos or
' AsignarDatosFilaConceptosMateriasPrimas fill them, set TablaCargada to True and call
' CalcularImporteFila. CalcularImporteFila does nothing while TablaCargada is False. The column
' Tags of cTipoIva and cDto carry defaults for new rows, and modificandoIva is True only while the
' VAT loop rewrites the rows.
Partial Public Class frmDetalleEmbarque
    Inherits System.Windows.Forms.Form

    Private Sub cbTipoIVA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoIVA.SelectedIndexChanged
        'Ponemos en el tag de la columna el nuevo tipo de iva para que se ponga en todas las filas de la tabla
        modificandoIva = True
        dgConceptos.Columns(cTipoIva.Name).Tag = cbTipoIVA.Text
        For Each fila As DataGridViewRow In dgConceptos.Rows
            fila.Cells(cTipoIva.Name).Value = cbTipoIVA.Text
            ' The row amount is quantity times price less discount, so VAT does not enter it; the
            ' call reformats the price and amount cells, and does nothing while TablaCargada is
            ' False.
            CalcularImporteFila(fila.Index)
        Next
        modificandoIva = False

        ' The form-wide amount and total are recalculated once, after every row is updated, not
        ' once per row.
        CalcularImporte()
        CalcularTotal()
    End Sub
    Private Sub txtDtoPPago_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDtoPPago.TextChanged
        ' Every keystroke, even one that leaves the text non-numeric, reruns the discount, amount
        ' and total calculations in this order.
        CalcularDescuento()
        CalcularImporte()
        CalcularTotal()
    End Sub
    Private Sub cbTipoRetencion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoRetencion.SelectedIndexChanged
        CalcularRetencion()
    End Sub
    ''' <summary>
    ''' Looks up the rate by the withholding type's name and applies it as a percentage of the base
    ''' label. A missing type gives rate 0, and a non-numeric base counts as 0. For example, rate 15
    ''' and base 200 give 30.00. Only lbImporteRetencion is updated; no total is recalculated here.
    ''' </summary>
    Private Sub CalcularRetencion()
        Dim Ds As New DataSet, ValorRet As Decimal, Base As Decimal, ImporteRet As Decimal
        ' Single quotes in the name are doubled so the name stays inside the SQL string literal.
        ConsultaSQL("SELECT * FROM TiposRetencion WHERE Nombre='" & Replace(cbTipoRetencion.Text, "'", "''") & "'", Ds)
        If Ds.Tables(0).Rows.Count > 0 Then
            ValorRet = CDec(ExtraeCampo(Ds.Tables(0).Rows(0).Item("Valor"), 0, "dd/MM/yy"))
        Else
            ValorRet = 0
        End If
        Base = CDec(IIf(Not IsNumeric(lbBase.Text), 0, lbBase.Text))
        ImporteRet = (ValorRet * Base) / 100

        ' Always two decimals, independent of the Aplicacion.Decimales settings used for row
        ' amounts.
        lbImporteRetencion.Text = Format(ImporteRet, "0.00")
    End Sub
    Private Sub lbTotal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbTotal.TextChanged
        ' Any change to the total's text, including one written by the calculations, regenerates
        ' the due dates.
        GenerarVencimientos()
    End Sub
    Private Sub btnImprimirEtiq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirEtiq.Click
        If MsgBox("Se van a imprimir todas las etiquetas de los articulos incluidos en el albarán ¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' The albarán key is the series text and the code label joined with no separator.
            ImprimirEtiqSinTallaColorAlbaran(cbSerie.Text & lbCodigo.Text)
        End If
    End Sub

    'Para el uso del buscador de articulos dentro del subformulario de los conceptos
    Private Sub btnBuscarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulo.Click
        ' Commits any cell still being edited, so its value is in the grid before rows are
        ' inserted around it.
        dgConceptos.EndEdit()
        Dim FBuscador As New dlgBuscadorArticulos
        FBuscador.Owner = Me
        FBuscador.ShowDialog()

        'Al elegir un artículo se le ponde la fila a la tabla
        If FBuscador.Codigo <> "" Then
            Dim DatosArticulo As New clsDatosArticulo
            ' Exact lookup by article number with no size, colour or supplier filters; an
            ' NArticulo of 0 or less means nothing was found, and no row is added.
            DatosArticulo.CargarDatosDesdeColumna(FBuscador.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")
            If DatosArticulo.NArticulo > 0 Then
                ' Articles with sizes and colours get one row per combination, each with that
                ' combination's quantity. Other articles get a single row with no quantity set.
                If DatosArticulo.UsarTallasColores Then
                    Dim Combinaciones As New dsAplicacion.CombinacionesArticuloDataTable
                    Combinaciones = DatosArticulo.AñadirCombinaciones(CStr(DatosArticulo.NArticulo))

                    For Each co As DataRow In Combinaciones.Rows
                        ' Reloads the article filtered to this combination's size and colour and
                        ' to the supplier number typed on the form, so codes and prices match that
                        ' combination.
                        DatosArticulo.CargarDatosDesdeColumna(FBuscador.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, CStr(co.Item("Talla")), CStr(co.Item("Color")), "", "", "", txtNProveedor.Text, "", False, "", "")
                        ' Sets the default sales measure on the data object. It is only written to
                        ' the cell when the measure counts as filtered; otherwise the existence
                        ' check in AsignarDatosFilaConceptos decides.
                        DatosArticulo.NMedida = DatosArticulo.NMedidaVentaDefecto
                        DatosArticulo.CantidadMedida = DatosArticulo.CantidadMedidaVentaDefecto

                        AsignarDatosFilaConceptos(NuevaFilaConceptos(), DatosArticulo, CStr(co("Cantidad")), "")
                    Next
                Else
                    DatosArticulo.NMedida = DatosArticulo.NMedidaVentaDefecto
                    DatosArticulo.CantidadMedida = DatosArticulo.CantidadMedidaVentaDefecto

                    AsignarDatosFilaConceptos(NuevaFilaConceptos(), DatosArticulo, "", "")
                End If
            End If
        End If
    End Sub
    'Para el usdo del buscador de materiasprimas dentro del subformulario de los conceptos
    Private Sub btnBuscarMateriaPrima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarMateriaPrima.Click
        Dim FBuscador As New dlgBuscador
        FBuscador.TipoBuscador = dlgBuscador.Buscadores.MateriasPrimas

        FBuscador.Owner = Me

        FBuscador.ShowDialog()

        'Al elegir un artículo se le ponde la fila a la tabla
        If FBuscador.Codigo <> "" Then
            Dim DatosMatPrima As New DataTable
            ' The code is quoted with single quotes doubled, as in the withholding lookup.
            ConsultaSQL("SELECT * FROM MateriasPrimas WHERE NMateriaPrima = '" & Replace(FBuscador.Codigo, "'", "''") & "' ORDER BY NMateriaPrima", DatosMatPrima, -1)
            If DatosMatPrima.Rows.Count > 0 Then
                ' A null Descatalogado counts as not discontinued. Discontinued raw materials are
                ' refused with a message and no row is created.
                If CBool(ExtraeCampo(DatosMatPrima.Rows(0).Item("Descatalogado"), False, "dd/MM/yy")) Then
                    MsgBox("La materia prima selecionada está descatalogada y no se puede añadir a la tabla.", MsgBoxStyle.Information)
                Else
                    AsignarDatosFilaConceptosMateriasPrimas(NuevaFilaConceptos(), DatosMatPrima, "", "")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds a blank row at the end. If exactly one row is selected, the blank row is moved just
    ''' above it. For example, with rows 0 to 4 and row 2 selected, Add returns 5. InsertCopy places
    ''' a row at 2, pushing the selected row to 3 and the added row to 6, and RemoveAt(6) drops the
    ''' added row. The function then returns 3 - 1 = 2. With no selection or several selected rows,
    ''' the end index is returned.
    ''' </summary>
    Private Function NuevaFilaConceptos() As Integer
        Dim Nfila As Integer
        Nfila = dgConceptos.Rows.Add()

        'Si hay una fila seleccionada la nueva se metera antes.
        If dgConceptos.SelectedRows.Count = 1 Then
            dgConceptos.Rows.InsertCopy(Nfila, dgConceptos.SelectedRows(0).Index)
            dgConceptos.Rows.RemoveAt(Nfila + 1)
            Nfila = dgConceptos.SelectedRows(0).Index - 1
        End If

        Return Nfila
    End Function
    ''' <summary>
    ''' The row Tag holds the article number. Cantidad is written only when numeric, so an empty
    ''' string leaves the quantity cell as it was.
    ''' </summary>
    Private Sub AsignarDatosFilaConceptos(ByVal Fila As Integer, ByVal DatosArticulo As clsDatosArticulo, Optional ByVal Cantidad As String = "", Optional ByVal ColumnaOrigen As String = "")
        dgConceptos.Rows(Fila).Tag = DatosArticulo.NArticulo
        dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value = "Artículo"
        dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = DatosArticulo.Referencia
        dgConceptos.Rows(Fila).Cells(cReferencia.Name).ToolTipText = DatosArticulo.InformacionArticulo
        dgConceptos.Rows(Fila).Cells(cCodBarras.Name).Value = DatosArticulo.CodBarras
        dgConceptos.Rows(Fila).Cells(cCodBarras2.Name).Value = DatosArticulo.CodBarras2
        dgConceptos.Rows(Fila).Cells(cReferenciaCliente.Name).Value = DatosArticulo.ReferenciaCliente
        dgConceptos.Rows(Fila).Cells(cCodBarrasCliente.Name).Value = DatosArticulo.CodBarrasCliente
        dgConceptos.Rows(Fila).Cells(cReferenciaProveedor.Name).Value = DatosArticulo.ReferenciaProveedor
        dgConceptos.Rows(Fila).Cells(cCodBarrasProveedor.Name).Value = DatosArticulo.CodBarrasProveedor
        dgConceptos.Rows(Fila).Cells(cArticulo.Name).Value = DatosArticulo.Nombre
        dgConceptos.Rows(Fila).Cells(cArticulo.Name).ToolTipText = DatosArticulo.InformacionArticulo
        dgConceptos.Rows(Fila).Cells(cTalla.Name).ToolTipText = DatosArticulo.InformacionTallas
        dgConceptos.Rows(Fila).Cells(cColor.Name).ToolTipText = DatosArticulo.InformacionColores
        If IsNumeric(Cantidad) Then dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value = Cantidad

        ' Filtered size and colour are written first. If the resulting size/colour pair is not a
        ' valid combination, only the unfiltered one is replaced by the article's own value. For
        ' example, size filtered to M with an empty colour cell keeps M and takes the article's
        ' colour.
        If DatosArticulo.TallaFiltrada Then dgConceptos.Rows(Fila).Cells(cTalla.Name).Value = DatosArticulo.Talla
        If DatosArticulo.ColorFiltrado Then dgConceptos.Rows(Fila).Cells(cColor.Name).Value = DatosArticulo.Color
        If Not clsDatosArticulo.ExisteCombinacion(CStr(DatosArticulo.NArticulo), CStr(dgConceptos.Rows(Fila).Cells(cTalla.Name).Value), CStr(dgConceptos.Rows(Fila).Cells(cColor.Name).Value)) Then
            If Not DatosArticulo.TallaFiltrada Then dgConceptos.Rows(Fila).Cells(cTalla.Name).Value = DatosArticulo.Talla
            If Not DatosArticulo.ColorFiltrado Then dgConceptos.Rows(Fila).Cells(cColor.Name).Value = DatosArticulo.Color
        End If

        dgConceptos.Rows(Fila).Cells(CMedida.Name).ToolTipText = DatosArticulo.InformacionMedidas
        ' A filtered measure is always written. Otherwise the cell is kept if the measure exists
        ' for this size and colour, and falls back to the default sales measure and quantity if
        ' not.
        If DatosArticulo.MedidaFiltrada Then
            dgConceptos.Rows(Fila).Cells(CMedida.Name).Value = DatosArticulo.NMedida
            dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value = CStr(DatosArticulo.CantidadMedida)
        Else
            If Not clsDatosArticulo.ExisteMedida(CStr(DatosArticulo.NArticulo), CStr(dgConceptos.Rows(Fila).Cells(cTalla.Name).Value), CStr(dgConceptos.Rows(Fila).Cells(cColor.Name).Value), CStr(dgConceptos.Rows(Fila).Cells(CMedida.Name).Value)) Then
                dgConceptos.Rows(Fila).Cells(CMedida.Name).Value = DatosArticulo.NMedidaVentaDefecto
                dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value = DatosArticulo.CantidadMedidaVentaDefecto
            End If
        End If
        ' The price is the cost price times the quantity per measure, with a non-numeric quantity
        ' counting as 1. For example, cost 2.50 with 12 per measure gives 30.00 in purchase
        ' decimals.
        dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = (DatosArticulo.PrecioCoste * CDec(TextoNumerico(CStr(dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value), "1", -1, False))).ToString(Aplicacion.Decimales.DecimCompra)
        ' An existing numeric discount is kept; otherwise the column Tag's default is used, or 0
        ' if the Tag is Nothing.
        If Not IsNumeric(ExtraeCampo(dgConceptos.Rows(Fila).Cells(cDto.Name).Value, "", "dd/MM/yy")) Then dgConceptos.Rows(Fila).Cells(cDto.Name).Value = IIf(cDto.Tag Is Nothing, 0, cDto.Tag)

        ' The article's own VAT type is used only when VAT per line is checked and the article has
        ' one; otherwise the first item of the VAT column is used.
        If chIvaXLinea.Checked And ExtraeCampo(DatosArticulo.TipoIVA, "", "dd/MM/yy") <> "" Then
            dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = DatosArticulo.TipoIVA
        Else
            dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = CStr(cTipoIva.Items(0))
        End If

        ' Must be True before the amount is calculated, or CalcularImporteFila returns without
        ' doing anything.
        TablaCargada = True
        CalcularImporteFila(Fila)
    End Sub
    Private Sub AsignarDatosFilaConceptosMateriasPrimas(ByVal Fila As Integer, ByVal DatosMatPrima As DataTable, ByVal Cantidad As String, Optional ByVal ColumnaOrigen As String = "")
        ' Unlike article rows, whose Tag holds the article number, this Tag holds the raw-material
        ' code, and origin is "Mat. Prima".
        dgConceptos.Rows(Fila).Tag = ExtraeCampo(DatosMatPrima.Rows(0).Item("NMateriaPrima"), "", "dd/MM/yy")
        dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value = "Mat. Prima"
        dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = ExtraeCampo(DatosMatPrima.Rows(0).Item("NMateriaPrima"), "", "dd/MM/yy")
        dgConceptos.Rows(Fila).Cells(cReferencia.Name).ToolTipText = Nothing
        ' Article-only codes, size, colour and tooltips are cleared so nothing from a previous use
        ' of the row remains.
        dgConceptos.Rows(Fila).Cells(cCodBarras.Name).Value = ""
        dgConceptos.Rows(Fila).Cells(cCodBarras2.Name).Value = ""
        dgConceptos.Rows(Fila).Cells(cReferenciaCliente.Name).Value = ""
        dgConceptos.Rows(Fila).Cells(cCodBarrasCliente.Name).Value = ""
        dgConceptos.Rows(Fila).Cells(cReferenciaProveedor.Name).Value = ""
        dgConceptos.Rows(Fila).Cells(cCodBarrasProveedor.Name).Value = ""
        dgConceptos.Rows(Fila).Cells(cArticulo.Name).Value = ExtraeCampo(DatosMatPrima.Rows(0).Item("Nombre"), "", "dd/MM/yy")
        dgConceptos.Rows(Fila).Cells(cArticulo.Name).ToolTipText = Nothing
        dgConceptos.Rows(Fila).Cells(cTalla.Name).ToolTipText = Nothing
        dgConceptos.Rows(Fila).Cells(cColor.Name).ToolTipText = Nothing
        If IsNumeric(Cantidad) Then dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value = Cantidad
        dgConceptos.Rows(Fila).Cells(cTalla.Name).Value = ""
        dgConceptos.Rows(Fila).Cells(cColor.Name).Value = ""
        dgConceptos.Rows(Fila).Cells(CMedida.Name).Value = ExtraeCampo(DatosMatPrima.Rows(0).Item("Medida"), "", "dd/MM/yy")
        dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value = "1"
        ' The price is the average cost, with a null cost counting as 0; the quantity per measure
        ' is always 1.
        dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = CDec(ExtraeCampo(DatosMatPrima.Rows(0).Item("CosteMedio"), 0, "dd/MM/yy")).ToString(Aplicacion.Decimales.DecimCompra)
        If Not IsNumeric(ExtraeCampo(dgConceptos.Rows(Fila).Cells(cDto.Name).Value, "", "dd/MM/yy")) Then dgConceptos.Rows(Fila).Cells(cDto.Name).Value = IIf(cDto.Tag Is Nothing, 0, cDto.Tag)
        ' The first VAT item is always used, whatever chIvaXLinea says.
        dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = CStr(cTipoIva.Items(0))

        TablaCargada = True
        CalcularImporteFila(Fila)
    End Sub

    ''' <summary>
    ''' Non-numeric quantity, price or discount counts as 0. The discount applies only when both
    ''' chValorado and chDescuento are checked. For example, quantity 3, price 10 and discount 15
    ''' give 30 - 4.5 = 25.5.
    ''' </summary>
    Private Sub CalcularImporteFila(ByVal Fila As Integer)
        Dim Cant, Des, Imp, Prec As Decimal

        If Not TablaCargada Then Exit Sub

        Cant = CDec(TextoNumerico(CStr(dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value), "0", -1, False))
        If chValorado.Checked Then Des = CDec(IIf(chDescuento.Checked, CDec(TextoNumerico(CStr(dgConceptos.Rows(Fila).Cells(cDto.Name).Value), "0", -1, False)), 0)) Else Des = 0
        Prec = CDec(TextoNumerico(CStr(dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value), "0", -1, False))

        'Calculamos el importe con descuento
        Imp = Cant * Prec
        Imp = Imp - ((Imp * Des) / 100)

        ' The price cell is rewritten so its format matches the amount's purchase decimals.
        dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = Format(Prec, Aplicacion.Decimales.DecimCompra)
        dgConceptos.Rows(Fila).Cells(cImporte.Name).Value = Format(Imp, Aplicacion.Decimales.DecimCompra)
    End Sub

    Private Sub btnEliminarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarArticulo.Click
        If dgConceptos.SelectedRows.Count < 1 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
        Else

            ' Removes the first selected row each pass, since SelectedRows changes after each
            ' removal. The new-row placeholder cannot be removed, so it is deselected instead, or
            ' the loop would never end.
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
    ''' Same placement as NuevaFilaConceptos, but the blank row is left unfilled and no amount is
    ''' calculated.
    ''' </summary>
    Private Sub btnAñadirArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirArticulo.Click
        Dim NuevaFila As Integer

        NuevaFila = dgConceptos.Rows.Add

        If dgConceptos.SelectedRows.Count = 1 Then
            dgConceptos.Rows.InsertCopy(NuevaFila, dgConceptos.SelectedRows(0).Index)
            dgConceptos.Rows.RemoveAt(NuevaFila + 1)
        End If

    End Sub

    Private Sub dgConceptos_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellValueChanged

    End Sub

    Private Sub dgConceptos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellContentClick

    End Sub
    ''' <summary>
    ''' Has no Handles clause, so it runs only for editing controls whose TextChanged is attached to
    ''' it with AddHandler.
    ''' </summary>
    Public Sub editingControlNum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 6)
    End Sub
    ''' <summary>
    ''' Same wiring as the handler above, passing 55 instead of 6 to FormatoTextBox.
    ''' </summary>
    Public Sub editingControlCar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

End Class
