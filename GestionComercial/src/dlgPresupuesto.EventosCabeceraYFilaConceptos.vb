Imports Controles.TextBoxFecha
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Net.Mail
Imports GestionComercial.ModuloComun

Partial Public Class dlgPresupuesto
    Inherits System.Windows.Forms.Form

    Private Sub btnEliminarVto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarVto.Click
        Dim Fila As DataGridViewRow
        Dim Datos As New DataSet

        ' Due dates can only be deleted for a client that exists. Quotes in the number are doubled
        ' so they stay inside the SQL literal.
        ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & txtNCliente.Text.Replace("'", "''") & "'", Datos)
        If Datos.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un cliente válido", MsgBoxStyle.Information)
            Return
        End If

        'Comporbamos que haya seleccionadas mas de una fila
        If dgVencimientos.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
            Return
        End If

        If MsgBox("¿Está seguro de eliminar el vencimiento actual?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            'Eliminamos las filas seleccionadas
            Do While dgVencimientos.SelectedRows.Count > 0
                If Not dgVencimientos.SelectedRows(0).IsNewRow Then
                    dgVencimientos.Rows.Remove(dgVencimientos.SelectedRows(0))
                Else
                    dgVencimientos.SelectedRows(0).Selected = False
                End If
            Loop

            'Actualizamos el número
            For Each Fila In dgVencimientos.Rows
                ' Numbers are renumbered from 1 so they stay contiguous. Deleting the second of
                ' three gives 1, 2.
                Fila.Cells(cNumero.Name).Value = Fila.Index + 1
            Next

            'Recalculamos el total
            TotalVencimientos()
        End If
    End Sub

    ''' <summary>
    ''' A change in the total regenerates the due dates.
    ''' </summary>
    Private Sub lbTotal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbTotal.TextChanged
        GenerarVencimientos()
    End Sub

    ''' <summary>
    ''' A change in the payment form regenerates the due dates.
    ''' </summary>
    Private Sub lbNFPago_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbNFPago.TextChanged
        GenerarVencimientos()
    End Sub

    Private Sub cbTipoRetencion_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoRetencion.SelectedIndexChanged
        'Actulizamos los totales
        CalcularTotal()
    End Sub

    Private Sub chDescuento_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chDescuento.CheckedChanged
        Dim Fila As DataGridViewRow

        ' Discount toggles change nothing on the lines unless the quote is valued.
        If Not chValorado.Checked Then Return

        EstadoControlesValoraciones()

        For Each Fila In dgConceptos.Rows
            If Not Fila.IsNewRow Then
                If chDescuento.Checked Then
                    ' Checking the box overwrites every line's discount with the client default,
                    ' including edited ones. Unchecking keeps the stored values, and the
                    ' calculation ignores them through the flag.
                    If Not Fila.IsNewRow Then Fila.Cells(cDto.Name).Value = Presupuesto.DescuentoDefectoCliente
                End If
                CalcularImporteFila(Fila.Index, Presupuesto.VisualizarDivisaEmpresa)
                ActualizarComisionFila(Fila.Index)
            End If
        Next

        'Actulizamos los totales
        CalcularTotal()
    End Sub

    Private Sub chDescuento2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chDescuento2.CheckedChanged
        Dim Fila As DataGridViewRow

        If Not chValorado.Checked Then Return

        EstadoControlesValoraciones()

        For Each Fila In dgConceptos.Rows
            If Not Fila.IsNewRow Then
                If chDescuento2.Checked Then
                    If Not Fila.IsNewRow Then Fila.Cells(cDto2.Name).Value = Presupuesto.Descuento2DefectoCliente
                End If
                CalcularImporteFila(Fila.Index, Presupuesto.VisualizarDivisaEmpresa)
                ActualizarComisionFila(Fila.Index)
            End If
        Next

        'Actulizamos los totales
        CalcularTotal()

    End Sub

    ''' <summary>
    ''' The choice of how two discounts combine only matters when both are active. Option 1 also
    ''' shows the amount after the first discount.
    ''' </summary>
    Private Sub ActualizarTipoCalculoDescuento()
        If chDescuento.Checked And chDescuento2.Checked Then 'Si aplica 2 descuentos
            PanelTipoCalculoDescuento.Visible = True
            If cbTipoCalculoDescuentos.SelectedIndex = 1 Then
                cImporteConDto1.Visible = True
            Else
                cImporteConDto1.Visible = False
            End If
        Else
            PanelTipoCalculoDescuento.Visible = False
            cImporteConDto1.Visible = False
        End If
    End Sub

    Private Sub dtFechaPresupuesto_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtFechaPresupuesto.ValueChanged
        'Actualizamos el Código
        ActualizarCodigoPresupuesto()
        ' The due dates are regenerated because they are worked out from the quote date.
        GenerarVencimientos()
    End Sub

    ''' <summary>
    ''' Every existing line takes the header VAT, whether or not per-line VAT is on.
    ''' </summary>
    Private Sub cbTipoIVA_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoIVA.SelectedIndexChanged
        Dim Fila As DataGridViewRow

        'Recorremos todas las filas y actualizamos el IVA
        For Each Fila In dgConceptos.Rows
            If Not Fila.IsNewRow Then
                Fila.Cells(cTipoIva.Name).Value = cbTipoIVA.Text
                Fila.Cells(cNTipoIva.Name).Value = cbTipoIVA.SelectedValue
                'Recalculamos la importancia
                CalcularImporteFila(Fila.Index, Presupuesto.VisualizarDivisaEmpresa)
            End If
        Next
        'Actualizamos los totales
        CalcularTotal()
    End Sub

    Private Sub chIvaXLinea_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chIvaXLinea.CheckedChanged
        Dim Fila As DataGridViewRow

        EstadoControlesValoraciones()

        'Establecemos el valor de la variable global según el estado
        If chIvaXLinea.Checked Then
            ivaxlineaVentas = True
        Else
            ' Switching per-line VAT off forces the header VAT onto every line. Switching it on
            ' leaves the lines' current VAT unchanged.
            ivaxlineaVentas = False
            'Recorremos todas las filas y actualizamos el IVA
            For Each Fila In dgConceptos.Rows
                If Not Fila.IsNewRow Then
                    Fila.Cells(cTipoIva.Name).Value = cbTipoIVA.Text
                    Fila.Cells(cNTipoIva.Name).Value = cbTipoIVA.SelectedValue
                    'Recalculamos la importancia
                    CalcularImporteFila(Fila.Index, Presupuesto.VisualizarDivisaEmpresa)
                End If
            Next
        End If

        'Recalculamos la totalidad
        CalcularTotal()
    End Sub

    Private Sub lbImporteRetencion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbImporteRetencion.TextChanged
        'Actualizamos el total
        CalcularTotal()
    End Sub

    Private Sub txtNCliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNCliente.LostFocus

    End Sub

    Private Sub txtNCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNCliente.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub btnBuscarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulo.Click
        Dim DatosArticulo As clsDatosArticulo
        Dim NuevaFila As Integer
        Dim Fila As Data.DataRow

        'Quitamos el enfoque de la tabla
        dgConceptos.EndEdit()

        'Mostramos el buscador de artículos
        Dim dlg As New dlgBuscadorArticulos

        dlg.Owner = Me
        dlg.ShowDialog()

        ' An empty code means the search was closed without choosing an article.
        If dlg.Codigo <> "" Then
            'Cargamos los datos del Artículo
            DatosArticulo = New clsDatosArticulo

            ' The tariff goes into one of two parameters, depending on
            ' FuncionamientoGruposTarifas; the other receives an empty string.
            DatosArticulo.CargarDatosDesdeColumna(dlg.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo,
                                                  clsDatosArticulo.TiposBusquedas.Identica,
                                                  "", "", "", "", txtNCliente.Text, "",
                                                  IIf(Not Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""),
                                                  False, IIf(Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), "")

            'Si que ha encontrado el artículo se añade a la lista
            If DatosArticulo.NArticulo > 0 Then
                ' Articles with sizes and colours add one line per stored combination, each with
                ' that combination's quantity. Each reload resets the data, so the default sale
                ' measure is set again before every line.
                If DatosArticulo.UsarTallasColores Then
                    Dim dtCombinaciones As New dsAplicacion.CombinacionesArticuloDataTable
                    dtCombinaciones = DatosArticulo.AñadirCombinaciones(DatosArticulo.NArticulo)
                    For Each Fila In dtCombinaciones.Rows
                        DatosArticulo.CargarDatosDesdeColumna(dlg.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo,
                                                  clsDatosArticulo.TiposBusquedas.Identica,
                                                  Fila("Talla"), Fila("Color"), "", "", txtNCliente.Text, "",
                                                  IIf(Not Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""),
                                                  False, IIf(Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), "")
                        DatosArticulo.NMedida = DatosArticulo.NMedidaVentaDefecto
                        DatosArticulo.CantidadMedida = DatosArticulo.CantidadMedidaVentaDefecto

                        NuevaFila = NuevaFilaConceptos()
                        AsignarDatosFilaConceptos(NuevaFila, DatosArticulo, Fila("Cantidad"), "")
                        ValidarDatosFila(NuevaFila)
                    Next
                Else
                    DatosArticulo.NMedida = DatosArticulo.NMedidaVentaDefecto
                    DatosArticulo.CantidadMedida = DatosArticulo.CantidadMedidaVentaDefecto

                    NuevaFila = NuevaFilaConceptos()
                    AsignarDatosFilaConceptos(NuevaFila, DatosArticulo, "", "")
                    ValidarDatosFila(NuevaFila)
                End If

                'Recalculamos los totales
                CalcularTotal()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Adds a blank line and returns its index. When exactly one line is selected, the blank line
    ''' is placed at that position instead of at the end.
    ''' </summary>
    Private Function NuevaFilaConceptos() As Integer
        Dim NuevaFila As Integer

        NuevaFila = dgConceptos.Rows.Add

        'Comprobamos si se está añadiendo las combinaciones de una fila con una combinación seleccionada
        If dgConceptos.SelectedRows.Count = 1 Then
            'La situamos el la fila posterior a la fila anterior
            dgConceptos.Rows.InsertCopy(NuevaFila, dgConceptos.SelectedRows(0).Index)
            dgConceptos.Rows.RemoveAt(NuevaFila + 1)
            ' The new row ends up just above the one that was selected, and the selected row moves
            ' down by one. With rows 0 to 2 and row 1 selected: Add gives 3, a copy is inserted at
            ' 1, the added row (now 4) is removed, and 1 is returned. Several combinations added
            ' one after another therefore keep their order above the selected row.
            NuevaFila = dgConceptos.SelectedRows(0).Index - 1
        End If

        Return NuevaFila
    End Function

    Private Sub AsignarDatosFilaConceptos(ByVal Fila As Integer, ByVal DatosArticulo As clsDatosArticulo, ByVal Cantidad As String, ByVal ColumnaOrigen As String)
        'Almacenamos el número de Artículo
        dgConceptos.Rows(Fila).Tag = DatosArticulo.NArticulo

        'Seleccionamos el Artículo
        dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = DatosArticulo.Referencia
        dgConceptos.Rows(Fila).Cells(cArticulo.Name).Value = DatosArticulo.Nombre
        'Si se ha pasado valor en cantidad
        If IsNumeric(Cantidad) Then _
          dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value = Cantidad
        'Filtramos las tallas y colores. El de la tabla tiene prioridad; después el de la fila.
        If DatosArticulo.TallaFiltrada Then dgConceptos.Rows(Fila).Cells(cTalla.Name).Value = DatosArticulo.Talla
        If DatosArticulo.ColorFiltrado Then dgConceptos.Rows(Fila).Cells(cColor.Name).Value = DatosArticulo.Color
        'Comprobamos que las tallas y colores existen.
        If Not clsDatosArticulo.ExisteCombinacion(DatosArticulo.NArticulo, dgConceptos.Rows(Fila).Cells(cTalla.Name).Value,
                                 dgConceptos.Rows(Fila).Cells(cColor.Name).Value) Then
            'Si no se han filtrado, los colocamos en la tabla.
            If Not DatosArticulo.TallaFiltrada Then dgConceptos.Rows(Fila).Cells(cTalla.Name).Value = DatosArticulo.Talla
            If Not DatosArticulo.ColorFiltrado Then dgConceptos.Rows(Fila).Cells(cColor.Name).Value = DatosArticulo.Color
        Else
            ' The combination exists but differs from the loaded data, so the article is reloaded
            ' for the line's size and colour. Prices below then belong to that combination.
            If dgConceptos.Rows(Fila).Cells(cTalla.Name).Value <> DatosArticulo.Talla Or
                dgConceptos.Rows(Fila).Cells(cColor.Name).Value <> DatosArticulo.Color Then
                'Si la información obtenida no es correcta, volvemos a buscar la talla y el color.
                DatosArticulo.CargarDatosDesdeColumna(DatosArticulo.NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo,
                    clsDatosArticulo.TiposBusquedas.Identica, dgConceptos.Rows(Fila).Cells(cTalla.Name).Value,
                    dgConceptos.Rows(Fila).Cells(cColor.Name).Value, "", "", txtNCliente.Text, "",
                    IIf(Not Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""),
                    False, IIf(Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), "")
            End If
        End If
        'Linea de Tooltip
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

        'Filtramos las tallas y colores. El de la tabla tiene prioridad; después el de la fila.
        If DatosArticulo.MedidaFiltrada Then
            dgConceptos.Rows(Fila).Cells(CMedida.Name).Value = DatosArticulo.NMedida
            dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value = CStr(DatosArticulo.CantidadMedida)
        Else 'Comprobamos que la medida existe.
            If clsDatosArticulo.ExisteMedida(DatosArticulo.NArticulo, dgConceptos.Rows(Fila).Cells(cTalla.Name).Value,
                                 dgConceptos.Rows(Fila).Cells(cColor.Name).Value, dgConceptos.Rows(Fila).Cells(CMedida.Name).Value) Then
                'Si no se han filtrado, los colocamos en la tabla.
                dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value = clsDatosArticulo.CantidadMedidaCombinacion(DatosArticulo.NArticulo,
                                        dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows(Fila).Cells(cColor.Name).Value, dgConceptos.Rows(Fila).Cells(CMedida.Name).Value)
            Else
                dgConceptos.Rows(Fila).Cells(CMedida.Name).Value = DatosArticulo.NMedidaVentaDefecto
                dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value = DatosArticulo.CantidadMedidaVentaDefecto
            End If
        End If

        'Traemos el precio
        If cbDivisa.SelectedValue > 0 Then
            ' With a currency selected, the price is the unit sale price times the measure
            ' quantity, divided by the conversion factor. For example, 10 × 2 / 1.25 = 16. If the
            ' factor is zero or negative, the price cell keeps its previous value.
            If CDec(TextoNumerico(txtFactorConversion.Text, "1", -1, False)) > 0 Then
                'Usamos una divisa
                dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = (DatosArticulo.PrecioVenta * CDec(TextoNumerico(dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value,
                                "1", -1, False)) / CDec(TextoNumerico(txtFactorConversion.Text, "1", -1, False))).ToString(Aplicacion.Decimales.DecimCompra)
            Else
                'Falta establecer el factor de conversión,
            End If
        Else
            'Usamos el precio en la moneda del sistema
            dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = (DatosArticulo.PrecioVenta * CDec(TextoNumerico(dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value,
                                "1", -1, False))).ToString(Aplicacion.Decimales.DecimCompra)
        End If

        'Traemos el Precio
        Dim CantidadMedida As Decimal = TextoNumerico(dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value, "1", -1, False)
        ' These prices are never divided by the factor, so they stay in the system currency. An
        ' empty or non-numeric measure quantity counts as 1.
        dgConceptos.Rows(Fila).Cells(cPrecioDivisa.Name).Value = (DatosArticulo.PrecioVenta * CantidadMedida).ToString(Aplicacion.Decimales.DecimCompra)
        'Traemos el Precio
        dgConceptos.Rows(Fila).Cells(cPrecioTarifa.Name).Value = (DatosArticulo.PrecioVentaSinOferta * CantidadMedida).ToString(Aplicacion.Decimales.DecimCompra)
        'Traemos el Precio
        dgConceptos.Rows(Fila).Cells(cPrecioOfertaTarifa.Name).Value = (DatosArticulo.PrecioVentaOferta * CantidadMedida).ToString(Aplicacion.Decimales.DecimCompra)

        dgConceptos.Rows(Fila).Cells(cOfertaActivaTarifa.Name).Value = DatosArticulo.OfertaActiva
        If DatosArticulo.OfertaActiva Then
            'Ponemos el color de fondo como oferta activa
            dgConceptos.Rows(Fila).Cells(cPrecio.Name).Style.BackColor = Color.Coral
            dgConceptos.Rows(Fila).Cells(cPrecioDivisa.Name).Style.BackColor = Color.Coral
            dgConceptos.Rows(Fila).Cells(cPrecio.Name).ToolTipText = "Oferta Activa"
            dgConceptos.Rows(Fila).Cells(cPrecioDivisa.Name).ToolTipText = "Oferta Activa"
        Else
            dgConceptos.Rows(Fila).Cells(cPrecio.Name).Style.BackColor = Nothing
            dgConceptos.Rows(Fila).Cells(cPrecioDivisa.Name).Style.BackColor = Nothing
            dgConceptos.Rows(Fila).Cells(cPrecio.Name).ToolTipText = Nothing
            dgConceptos.Rows(Fila).Cells(cPrecioDivisa.Name).ToolTipText = Nothing
        End If

        ' The client's default discount fills only a non-numeric cell, so discounts typed on the
        ' line survive re-selecting the article.
        If Not IsNumeric(ExtraeCampo(dgConceptos.Rows(Fila).Cells(cDto.Name).Value, "", "dd/MM/yy")) Then dgConceptos.Rows(Fila).Cells(cDto.Name).Value = Presupuesto.DescuentoDefectoCliente
        If Not IsNumeric(ExtraeCampo(dgConceptos.Rows(Fila).Cells(cDto2.Name).Value, "", "dd/MM/yy")) Then dgConceptos.Rows(Fila).Cells(cDto2.Name).Value = Presupuesto.Descuento2DefectoCliente


        ' VAT precedence is: the article's own VAT when per-line VAT is on and the article has
        ' one; the header VAT when per-line VAT is off and one is selected; otherwise the first
        ' entry of the line VAT list. With per-line VAT on and no article VAT, the line gets the
        ' list's first entry, not the header VAT.
        If chIvaXLinea.Checked And ExtraeCampo(DatosArticulo.NIVA, "", "dd/MM/yy") <> "" Then 'Si están activados los IVA por Línea y el artículo tiene definido su IVA
            dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = DatosArticulo.TipoIVA
            dgConceptos.Rows(Fila).Cells(cNTipoIva.Name).Value = DatosArticulo.NIVA
            'Si no están activados los IVA por Línea y hay algún IVA activado
        ElseIf Not chIvaXLinea.Checked And cbTipoIVA.SelectedIndex >= 0 Then
            dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = cbTipoIVA.Text
            dgConceptos.Rows(Fila).Cells(cNTipoIva.Name).Value = cbTipoIVA.SelectedValue
        Else 'Buscamos el IVA por defecto del sistema
            dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = CStr(ExtraeCampo(cTipoIva.Items(0), "", "dd/MM/yy"))
            dgConceptos.Rows(Fila).Cells(cNTipoIva.Name).Value = clsAlbaranSalida.NumeroTipoIva(ExtraeCampo(cTipoIva.Items(0), "", "dd/MM/yy"))
        End If

        'Calculamos y mostramos el importe
        CalcularImporteFila(Fila, False)

        'Calculamos y preparamos la información de la Comisión asociada a la Fila
        ActualizarComisionFila(Fila)
    End Sub

    ''' <summary>
    ''' The grid row is copied to a detail row, calculated, and written back. The commission value
    ''' is refreshed afterwards because it depends on the new amount. An empty conversion factor is
    ''' passed as 0.
    ''' </summary>
    Private Sub CalcularImporteFila(ByVal Fila As Integer, ByVal DivisaEmpresa As Boolean)
        Dim DatosFila As dsAplicacion.DetallePresupuestoRow

        'Recogemos los datos de la Fila
        DatosFila = AsignarDatosTablaFila(dgConceptos.Rows(Fila))

        'Calculamos la fila
        clsPresupuesto.CalcularImporteFila(DatosFila, chValorado.Checked, chDescuento.Checked, chDescuento2.Checked,
                                                cbTipoCalculoDescuentos.SelectedIndex, DivisaEmpresa, TextoNumerico(txtFactorConversion.Text, "0", -1, False))

        'Asignamos los datos a la tabla
        AsignarDatosFilaTabla(DatosFila, dgConceptos.Rows(Fila))

        'Calculamos la Comisión
        CalcularValorComisionFila(Fila)
    End Sub

    Private Sub CalcularValorComisionFila(ByVal Fila As Integer)
        Dim DatosFila As dsAplicacion.DetallePresupuestoRow

        'Recogemos los datos de la Fila
        DatosFila = AsignarDatosTablaFila(dgConceptos.Rows(Fila))

        'Calculamos la comisión de la fila
        clsPresupuesto.CalcularValorComisionFila(DatosFila, TextoNumerico(txtDtoPPago.Text, "0", -1, False))

        'Asignamos los datos a la tabla
        AsignarDatosFilaTabla(DatosFila, dgConceptos.Rows(Fila))
    End Sub

    Private Sub CalcularPorcentajeComisionFila(ByVal Fila As Integer)
        Dim DatosFila As dsAplicacion.DetallePresupuestoRow

        'Recogemos los datos de la Fila
        DatosFila = AsignarDatosTablaFila(dgConceptos.Rows(Fila))

        'Calculamos la comisión de la fila
        clsPresupuesto.CalcularPorcentajeComisionFila(DatosFila, TextoNumerico(txtDtoPPago.Text, "0", -1, False))

        'Asignamos los datos a la tabla
        AsignarDatosFilaTabla(DatosFila, dgConceptos.Rows(Fila))
    End Sub
    Private Sub ActualizarComisionFila(ByVal Fila As Integer)
        Dim DatosFila As dsAplicacion.DetallePresupuestoRow

        'Recogemos los datos de la Fila
        DatosFila = AsignarDatosTablaFila(dgConceptos.Rows(Fila))

        'Calculamos la Comisión
        clsPresupuesto.ActualizarComisionFila(DatosFila, txtNCliente.Text, chDescuento.Checked, chDescuento2.Checked, TextoNumerico(txtDtoPPago.Text, "0", -1, False), clsDatosArticulo.TiposCalculoDescuentoComercial.SumaDescuentos)

        'Asignamos los datos a la tabla
        AsignarDatosFilaTabla(DatosFila, dgConceptos.Rows(Fila))

    End Sub

    Private Sub btnEliminarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarArticulo.Click
        'Comporbamos que haya seleccionadas mas de una fila
        If dgConceptos.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
            Return
        End If

        'Eliminamos las filas seleccionadas
        Do While dgConceptos.SelectedRows.Count > 0
            If Not dgConceptos.SelectedRows(0).IsNewRow Then
                dgConceptos.Rows.Remove(dgConceptos.SelectedRows(0))
            Else
                dgConceptos.SelectedRows(0).Selected = False
            End If
        Loop

        'Recalculamos el total
        CalcularTotal()
    End Sub

    Private Sub btnAñadirArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirArticulo.Click
        Dim NuevaFila As Integer
        'Añadimos una nueva lína
        NuevaFila = dgConceptos.Rows.Add

        'Comprobamos si se está añadiendo las combinaciones de una fila con una combinación seleccionada
        If dgConceptos.SelectedRows.Count = 1 Then
            'La situamos el la fila posterior a la fila anterior
            dgConceptos.Rows.InsertCopy(NuevaFila, dgConceptos.SelectedRows(0).Index)
            ' The same placement as NuevaFilaConceptos: the blank line goes at the selected row's
            ' position.
            dgConceptos.Rows.RemoveAt(NuevaFila + 1)
        End If
    End Sub

    Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, 6)
    End Sub

    Sub editingControlCar_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub dgConceptos_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellDoubleClick
    End Sub
End Class
