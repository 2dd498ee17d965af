' Validates the budget's concept rows against article data, converts rows both ways between the
' concepts grid and typed DetallePresupuesto rows, and handles header control events that trigger
' recalculation. ValidarDatosFila reads the article number from each grid row's Tag, which
' AsignarDatosFilaTabla writes as a string. ValidarDatosFila reports the first problem it finds
' through the row's ErrorText. AsignarDatosFilaTabla and AsignarDatosTablaFila mirror each other:
' zero amounts appear as blank cells, and blank cells are read back with a "0" default. Header
' events recompute row amounts, commissions and totals. Several of them return early while
' BloqueoCalculos is set, so programmatic loading does not recalculate or overwrite fields.
Imports GestionComercial.ModuloComun

Imports System.Data.DataView
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class dlgPresupuesto
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Checks run in a fixed order: article, then talla/color combination, then measure, then
    ''' duplicates. The method stops at the first failure, so a row shows only one message. Tooltips
    ''' are filled only when every check passes.
    ''' </summary>
    Private Sub ValidarDatosFila(ByVal Fila As Integer)

        If dgConceptos.Rows(Fila).IsNewRow Then Exit Sub

        Dim Articulo As New clsDatosArticulo

        ' Clear the previous message first, so a row the user has just corrected does not keep an
        ' old error.
        dgConceptos.Rows(Fila).ErrorText = ""

        'Cargo el resto de datos a partir de la referencia:
        Articulo.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos.Item(cTalla.Name, Fila).Value, dgConceptos.Item(cColor.Name, Fila).Value, dgConceptos.Item(CMedida.Name, Fila).Value, "", txtNCliente.Text, "", IIf(Not Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), False, IIf(Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), "")

        ' The first lookup used talla, color and measure together. If it failed, the lookup is
        ' repeated with those three blank. This tells a missing article apart from an article
        ' whose combination or measure is wrong.
        If Articulo.NArticulo <= 0 Then

            ' Only one of the two tariff arguments receives cbTarifas.SelectedValue. Which one
            ' depends on FuncionamientoGruposTarifas, and the other gets "".
            Articulo.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", txtNCliente.Text, "", IIf(Not Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), False, IIf(Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), "")

            If Articulo.NArticulo > 0 Then

                ' The article exists, but the full lookup failed. If talla and color form a valid
                ' combination, the measure must be the part that does not match.
                If clsDatosArticulo.ExisteCombinacion(dgConceptos.Rows(Fila).Tag, dgConceptos.Item(cTalla.Name, Fila).Value, dgConceptos.Item(cColor.Name, Fila).Value) Then
                    dgConceptos.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
                Else
                    dgConceptos.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
                End If

            Else
                ' No article was found. This is an error only if a reference was typed. A row with
                ' a blank reference counts as a manual concept and is left without an error, and
                ' the Exit Sub below also skips the duplicate check and tooltips for it.
                If dgConceptos.Item(cReferencia.Name, Fila).Value <> "" Then dgConceptos.Rows(Fila).ErrorText = "No se ha especificado un articulo o no existe. Si quiere especificar un concepto manual no especifique una referencia."
            End If

            Exit Sub
        ElseIf Not clsDatosArticulo.ExisteCombinacion(dgConceptos.Rows(Fila).Tag, dgConceptos.Item(cTalla.Name, Fila).Value, dgConceptos.Item(cColor.Name, Fila).Value) Then
            dgConceptos.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
            Exit Sub
        ElseIf Not clsDatosArticulo.ExisteMedida(dgConceptos.Rows(Fila).Tag, dgConceptos.Item(cTalla.Name, Fila).Value, dgConceptos.Item(cColor.Name, Fila).Value, dgConceptos.Item(CMedida.Name, Fila).Value) Then
            dgConceptos.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
            Exit Sub
        End If

        Dim ExisteConceptoRepetido As Boolean = False

        ' Every other row is compared with this one. A match needs the same numeric Tag and the
        ' same talla, color and measure. For example, two rows with Tag "15", talla "M", color
        ' "Rojo" and the same measure flag the row being validated. Because the Tag must be
        ' numeric, manual concepts never count as duplicates. "And" is not short-circuiting, so
        ' every ExtraeCampo call runs even after one comparison has already failed.
        For Each FilaTemporal As DataGridViewRow In Me.dgConceptos.Rows

            If (Fila <> FilaTemporal.Index) And IsNumeric(ExtraeCampo(dgConceptos.Rows(Fila).Tag, "", "dd/MM/yy")) _
            And CStr(ExtraeCampo(dgConceptos.Rows(Fila).Tag, "", "dd/MM/yy")) = CStr(ExtraeCampo(FilaTemporal.Tag, "", "dd/MM/yy")) _
            And ExtraeCampo(dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, "", "dd/MM/yy") = ExtraeCampo(FilaTemporal.Cells(cTalla.Name).Value, "", "dd/MM/yy") _
            And ExtraeCampo(dgConceptos.Rows(Fila).Cells(cColor.Name).Value, "", "dd/MM/yy") = ExtraeCampo(FilaTemporal.Cells(cColor.Name).Value, "", "dd/MM/yy") _
            And ExtraeCampo(dgConceptos.Rows(Fila).Cells(CMedida.Name).Value, "", "dd/MM/yy") = ExtraeCampo(FilaTemporal.Cells(CMedida.Name).Value, "", "dd/MM/yy") _
            Then
                ExisteConceptoRepetido = True
                Exit For
            End If

        Next

        ' The message asks the user to merge quantities into the existing line rather than keep
        ' two lines for one article.
        If ExisteConceptoRepetido Then
            dgConceptos.Rows(Fila).ErrorText = "Ya se ha introducido este artículo con la misma medida en el presupuesto. Elimine este concepto y añada la cantidad indicada al concepto existente."
            Exit Sub
        End If

        ' Reached only by a fully valid article row. Reference and article cells share one
        ' tooltip, while talla, color and measure each get their own list.
        dgConceptos.Rows(Fila).Cells(cReferencia.Name).ToolTipText = Articulo.InformacionArticulo
        dgConceptos.Rows(Fila).Cells(cArticulo.Name).ToolTipText = Articulo.InformacionArticulo
        dgConceptos.Rows(Fila).Cells(cTalla.Name).ToolTipText = Articulo.InformacionTallas
        dgConceptos.Rows(Fila).Cells(cColor.Name).ToolTipText = Articulo.InformacionColores
        dgConceptos.Rows(Fila).Cells(CMedida.Name).ToolTipText = Articulo.InformacionMedidas

    End Sub

    ''' <summary>
    ''' Recompute the total after deleting rows, so amounts from removed lines no longer count.
    ''' </summary>
    Private Sub dgConceptos_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgConceptos.RowsRemoved

        CalcularTotal()

    End Sub

    ''' <summary>
    ''' Writes a stored detail row into a grid row. Zero amounts, prices, discounts and commissions
    ''' become blank cells. Decimals are formatted with Aplicacion.Decimales.DecimVenta.
    ''' PrecioTarifa and PrecioOfertaTarifa are formatted even when they are zero.
    ''' </summary>
    Private Sub AsignarDatosFilaTabla(ByRef Row As dsAplicacion.DetallePresupuestoRow, ByRef FilaGrid As DataGridViewRow)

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
        ' A quantity of 0 shows as an empty cell, and 3 shows as "3". AsignarDatosTablaFila turns
        ' the blank back into 0.
        FilaGrid.Cells(cCantidad.Name).Value = CStr(IIf(Row.Cantidad = 0, "", Row.Cantidad))
        FilaGrid.Cells(CMedida.Name).Value = Row.NMedida
        FilaGrid.Cells(cCantidadMedida.Name).Value = CStr(Row.CantidadMedida)
        FilaGrid.Cells(cPrecio.Name).Value = IIf(Row.Precio = 0, "", Row.Precio.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cDto.Name).Value = IIf(Row.Dto = 0, "", Row.Dto.ToString)
        FilaGrid.Cells(cDto2.Name).Value = IIf(Row.Dto2 = 0, "", Row.Dto2.ToString)
        FilaGrid.Cells(cImporte.Name).Value = IIf(Row.Importe = 0, "", Row.Importe.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cImporteConDto1.Name).Value = IIf(Row.ImporteConDto1 = 0, "", Row.ImporteConDto1.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cPrecioDivisa.Name).Value = IIf(Row.PrecioDivisa = 0, "", Row.PrecioDivisa.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cImporteDivisa.Name).Value = IIf(Row.ImporteDivisa = 0, "", Row.ImporteDivisa.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cImporteConDto1Divisa.Name).Value = IIf(Row.ImporteConDto1Divisa = 0, "", Row.ImporteConDto1Divisa.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cTipoIva.Name).Value = Row.NombreTipoIva
        FilaGrid.Cells(cNTipoIva.Name).Value = Row.NTipoIva
        FilaGrid.Cells(cPorcCom.Name).Value = IIf(Row.PorcentajeComision = 0, "", Row.PorcentajeComision.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cValCom.Name).Value = IIf(Row.ValorComision = 0, "", Row.ValorComision.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cPrecioTarifa.Name).Value = Row.PrecioTarifa.ToString(Aplicacion.Decimales.DecimVenta)
        FilaGrid.Cells(cPrecioOfertaTarifa.Name).Value = Row.PrecioOfertaTarifa.ToString(Aplicacion.Decimales.DecimVenta)
        FilaGrid.Cells(cOfertaActivaTarifa.Name).Value = Row.OfertaActivaTarifa

        ' A default Drawing.Color is empty. Assigning it to a cell style clears any cell-level
        ' back colour, so the grid's normal colour applies again.
        Dim clrSinColor As New Drawing.Color

        ' The offer highlight compares PrecioDivisa, not Precio, with the offer price. For
        ' example, PrecioDivisa 9.50, PrecioOfertaTarifa 9.50 and an active offer turn both price
        ' cells coral. The Else branch resets colour and tooltip, so a row reassigned after losing
        ' its offer does not stay highlighted.
        If Row.PrecioDivisa = Row.PrecioOfertaTarifa And Row.OfertaActivaTarifa = True Then
            FilaGrid.Cells(cPrecio.Name).Style.BackColor = Drawing.Color.Coral
            FilaGrid.Cells(cPrecioDivisa.Name).Style.BackColor = Drawing.Color.Coral
            FilaGrid.Cells(cPrecio.Name).ToolTipText = "Oferta Activa"
            FilaGrid.Cells(cPrecioDivisa.Name).ToolTipText = "Oferta Activa"
        Else
            FilaGrid.Cells(cPrecio.Name).Style.BackColor = clrSinColor
            FilaGrid.Cells(cPrecioDivisa.Name).Style.BackColor = clrSinColor
            FilaGrid.Cells(cPrecio.Name).ToolTipText = Nothing
            FilaGrid.Cells(cPrecioDivisa.Name).ToolTipText = Nothing
        End If

        ' Restores the validation message saved in the data row, so errors survive the round trip
        ' between grid and table.
        FilaGrid.ErrorText = Row.ErrorTextDataGrid

    End Sub

    ''' <summary>
    ''' Builds the reverse of AsignarDatosFilaTabla. NewDetallePresupuestoRow creates a row for the
    ''' throwaway table without adding it, so the caller receives a detached row. NConcepto is taken
    ''' from the row's current position in the grid.
    ''' </summary>
    Private Function AsignarDatosTablaFila(ByRef FilaGrid As DataGridViewRow) As dsAplicacion.DetallePresupuestoRow

        Dim TablaTemporal As New dsAplicacion.DetallePresupuestoDataTable
        Dim FilaTemporal As dsAplicacion.DetallePresupuestoRow = TablaTemporal.NewDetallePresupuestoRow

        FilaTemporal.NConcepto = FilaGrid.Index
        ' The article number comes from the Tag. Unlike the amount fields below, it is passed
        ' Nothing instead of "0" as its default.
        FilaTemporal.NArticulo = TextoNumerico(CStr(FilaGrid.Tag), Nothing, -1, False)

        FilaTemporal.Referencia = ExtraeCampo(FilaGrid.Cells(cReferencia.Name).Value, "", "dd/MM/yy")
        FilaTemporal.CodBarras = ExtraeCampo(FilaGrid.Cells(cCodBarras.Name).Value, "", "dd/MM/yy")
        FilaTemporal.CodBarras2 = ExtraeCampo(FilaGrid.Cells(cCodBarras2.Name).Value, "", "dd/MM/yy")
        FilaTemporal.ReferenciaCliente = ExtraeCampo(FilaGrid.Cells(cReferenciaCliente.Name).Value, "", "dd/MM/yy")
        FilaTemporal.CodBarrasCliente = ExtraeCampo(FilaGrid.Cells(cCodBarrasCliente.Name).Value, "", "dd/MM/yy")
        FilaTemporal.ReferenciaProveedor = ExtraeCampo(FilaGrid.Cells(cReferenciaProveedor.Name).Value, "", "dd/MM/yy")
        FilaTemporal.CodBarrasProveedor = ExtraeCampo(FilaGrid.Cells(cCodBarrasProveedor.Name).Value, "", "dd/MM/yy")
        FilaTemporal.Concepto = ExtraeCampo(FilaGrid.Cells(cArticulo.Name).Value, "", "dd/MM/yy")
        FilaTemporal.Color = ExtraeCampo(FilaGrid.Cells(cColor.Name).Value, "", "dd/MM/yy")
        FilaTemporal.Talla = ExtraeCampo(FilaGrid.Cells(cTalla.Name).Value, "", "dd/MM/yy")
        ' Numeric cells use a "0" default, which matches the blank-for-zero display used when
        ' writing the grid.
        FilaTemporal.Cantidad = TextoNumerico(CStr(FilaGrid.Cells(cCantidad.Name).Value), "0", -1, False)
        FilaTemporal.NMedida = ExtraeCampo(FilaGrid.Cells(CMedida.Name).Value, "", "dd/MM/yy")
        FilaTemporal.CantidadMedida = TextoNumerico(CStr(FilaGrid.Cells(cCantidadMedida.Name).Value), "0", -1, False)
        FilaTemporal.Dto = TextoNumerico(CStr(FilaGrid.Cells(cDto.Name).Value), "0", -1, False)
        FilaTemporal.Dto2 = TextoNumerico(CStr(FilaGrid.Cells(cDto2.Name).Value), "0", -1, False)
        FilaTemporal.Precio = TextoNumerico(CStr(FilaGrid.Cells(cPrecio.Name).Value), "0", -1, False)
        FilaTemporal.Importe = TextoNumerico(CStr(FilaGrid.Cells(cImporte.Name).Value), "0", -1, False)
        FilaTemporal.ImporteConDto1 = TextoNumerico(CStr(FilaGrid.Cells(cImporteConDto1.Name).Value), "0", -1, False)
        FilaTemporal.PrecioDivisa = TextoNumerico(CStr(FilaGrid.Cells(cPrecioDivisa.Name).Value), "0", -1, False)
        FilaTemporal.ImporteDivisa = TextoNumerico(CStr(FilaGrid.Cells(cImporteDivisa.Name).Value), "0", -1, False)
        FilaTemporal.ImporteConDto1Divisa = TextoNumerico(CStr(FilaGrid.Cells(cImporteConDto1Divisa.Name).Value), "0", -1, False)
        FilaTemporal.NombreTipoIva = ExtraeCampo(FilaGrid.Cells(cTipoIva.Name).Value, "", "dd/MM/yy")
        FilaTemporal.NTipoIva = ExtraeCampo(FilaGrid.Cells(cNTipoIva.Name).Value, "", "dd/MM/yy")
        FilaTemporal.PorcentajeComision = TextoNumerico(CStr(FilaGrid.Cells(cPorcCom.Name).Value), "0", -1, False)
        FilaTemporal.ValorComision = TextoNumerico(CStr(FilaGrid.Cells(cValCom.Name).Value), "0", -1, False)
        FilaTemporal.PrecioTarifa = TextoNumerico(CStr(FilaGrid.Cells(cPrecioTarifa.Name).Value), "0", -1, False)
        FilaTemporal.PrecioOfertaTarifa = TextoNumerico(CStr(FilaGrid.Cells(cPrecioOfertaTarifa.Name).Value), "0", -1, False)
        ' The offer flag falls back to False when the cell gives no value.
        FilaTemporal.OfertaActivaTarifa = ExtraeCampo(FilaGrid.Cells(cOfertaActivaTarifa.Name).Value, False, "dd/MM/yy")
        FilaTemporal.ErrorTextDataGrid = FilaGrid.ErrorText

        Return FilaTemporal

    End Function

    ''' <summary>
    ''' After the control state changes, each real row is recalculated, amount first and then
    ''' commission. The total is computed once after the loop. The placeholder new row is skipped
    ''' because it holds no data.
    ''' </summary>
    Private Sub cbTipoCalculoDescuentos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoCalculoDescuentos.SelectedIndexChanged
        EstadoControlesValoraciones()

        For Each Fila As DataGridViewRow In Me.dgConceptos.Rows
            If Not Fila.IsNewRow Then
                ' Presupuesto.VisualizarDivisaEmpresa is passed so the amount is computed for the
                ' currency currently shown.
                CalcularImporteFila(Fila.Index, Presupuesto.VisualizarDivisaEmpresa)
                ActualizarComisionFila(Fila.Index)
            End If
        Next

        CalcularTotal()
    End Sub

    Private Sub btnRiesgoCliente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRiesgoCliente.Click
        ' The risk view opens only when a client number has been entered.
        If txtNCliente.Text <> "" Then
            clsCliente.MostrarRiesgoCliente(txtNCliente.Text)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the combo handlers, this handler is not guarded by BloqueoCalculos. It updates the
    ''' total first and then each row's commission.
    ''' </summary>
    Private Sub txtDtoPPago_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDtoPPago.TextChanged

        ModuloComun.FormatoTextBox(sender, 5)

        CalcularTotal()

        For Each Fila As DataGridViewRow In Me.dgConceptos.Rows
            If Not Fila.IsNewRow Then ActualizarComisionFila(Fila.Index)
        Next
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        ModuloComun.FormatoTextBox(sender, 55)
    End Sub

    Private Sub cbDirecciones_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDirecciones.SelectedIndexChanged
        ' While BloqueoCalculos is set, the address text boxes keep their loaded values instead of
        ' being refilled from the client record.
        If BloqueoCalculos Then Exit Sub
        CargarDireccionEntregaCliente()
    End Sub

    ''' <summary>
    ''' Replaces any typed delivery address with the stored address chosen in cbDirecciones for the
    ''' current client number.
    ''' </summary>
    Private Sub CargarDireccionEntregaCliente()
        Dim DireccionEntrega As clsCliente.strDireccionEntrega = clsCliente.CargarDireccionEntregaCliente(txtNCliente.Text, cbDirecciones.SelectedValue)
        txtDireccion.Text = DireccionEntrega.Direccion
        txtCodPostal.Text = DireccionEntrega.CPostal
        txtPoblacion.Text = DireccionEntrega.Poblacion
        txtProvincia.Text = DireccionEntrega.Provincia
        txtPais.Text = DireccionEntrega.Pais
        txtObservacionesEnvio.Text = DireccionEntrega.ObservacionesEnvio
    End Sub

    ''' <summary>
    ''' Opens the representative search modally. An empty Codigo means nothing was chosen, so the
    ''' current selection stays. A form shown with ShowDialog is not disposed on close, so it is
    ''' disposed here.
    ''' </summary>
    Private Sub btnBuscarRepresentante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante.Click

        Dim dlgBuscadorTemporal As New dlgBuscador

        dlgBuscadorTemporal.Owner = Me
        dlgBuscadorTemporal.TipoBuscador = dlgBuscador.Buscadores.Representantes

        dlgBuscadorTemporal.ShowDialog()

        If dlgBuscadorTemporal.Codigo <> "" Then
            cbRepresentante.SelectedValue = dlgBuscadorTemporal.Codigo
        End If

        dlgBuscadorTemporal.Dispose()

    End Sub

    Private Sub cbVisualizacionDivisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVisualizacionDivisa.SelectedIndexChanged
        CambioVisualizacionDivisa()
    End Sub

    ''' <summary>
    ''' Shows the company currency unless a later entry is selected and the budget has a currency.
    ''' SelectedIndex 1 with NDivisa 3 gives False, while SelectedIndex 1 with NDivisa 0 gives True.
    ''' </summary>
    Private Sub CambioVisualizacionDivisa()
        If cbVisualizacionDivisa.SelectedIndex > 0 And Presupuesto.NDivisa > 0 Then
            Presupuesto.VisualizarDivisaEmpresa = False
        Else
            Presupuesto.VisualizarDivisaEmpresa = True
        End If

        ' Control state is updated even while calculations are blocked. Only the data refresh
        ' below is skipped, and it runs class data first, then controls.
        EstadoControlesValoraciones()

        If BloqueoCalculos Then Exit Sub

        ActualizarDatosClase()
        ActualizarDatosControles()
    End Sub

    Private Sub cbTarifas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTarifas.SelectedIndexChanged
        If BloqueoCalculos Then Exit Sub
        CambioTarifaDivisa()
    End Sub

    ''' <summary>
    ''' A currency change runs CambioDivisa first and then the same tariff/currency step used for a
    ''' tariff change.
    ''' </summary>
    Private Sub cbDivisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDivisa.SelectedIndexChanged
        If BloqueoCalculos Then Exit Sub

        CambioDivisa()
        CambioTarifaDivisa()
    End Sub

    ''' <summary>
    ''' Only formats the text here. No recalculation is triggered from this field.
    ''' </summary>
    Private Sub txtFactorConversion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFactorConversion.TextChanged
        ModuloComun.FormatoTextBox(sender, 5)
    End Sub

End Class
