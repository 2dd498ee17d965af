' An order dialog uses these handlers to keep its header controls, its due-date grid
' (dgVencimientos) and its concept lines (dgConceptos) in step with the Pedido object. Changes to
' the total, the payment method or the delivery date go through GenerarVencimientos. That method
' copies the controls into Pedido, regenerates the due dates and copies the results back. Edits in
' the due-date grid are recalculated one row at a time and then summed by TotalVencimientos.
' Discount and VAT switches rewrite every non-new concept row, recalculate each row and finish
' with CalcularTotal. Each lookup dialog is owned by the form, shown modally and disposed
' afterwards.
Imports Crystal_Reports_Base

Partial Public Class dlgPedido
    Inherits System.Windows.Forms.Form

#Region "Variables Locales"

    ''' <summary>
    ''' Set in dgVencimientos_EditingControlShowing and detached in dgVencimientos_CellEndEdit. The
    ''' grid reuses its editing control, so without that pairing each new edit would add another
    ''' TextChanged handler to the same control.
    ''' </summary>
    Private TextodgVencimientos As DataGridViewTextBoxEditingControl 'Declaramos una variable de tipo Text de Datagrid columna para poder hacer eventos 
    ''' <summary>
    ''' Holds the same value as chIvaXLinea.Checked and is written only by
    ''' chIvaXLinea_CheckedChanged.
    ''' </summary>
    Private ivaxlineaVentas As Boolean
#End Region

#Region "Botones Cabecera (btn...)"

    Private Sub btnBuscarTransportista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarTransportista.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Transportistas
        dlg.ShowDialog()
        ' An empty Codigo means no transporter was picked, so the combo keeps its current value.
        If dlg.Codigo <> "" Then cbTransportista.SelectedValue = dlg.Codigo

        dlg.Dispose()
    End Sub

    Private Sub btnTransportistas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransportistas.Click
        Dim dlg As New dlgTransportistas
        dlg.Owner = Me
        dlg.Origen = True
        dlg.ShowDialog()
        If dlg.Ok Then
            ' The combo is reloaded first because the maintenance dialog may have created a
            ' transporter that the old list does not contain.
            CargarComboTransportistas()
            cbTransportista.SelectedValue = dlg.Codigo
        End If
        dlg.Dispose()
    End Sub

    Private Sub cbSerie_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSerie.SelectedIndexChanged

        ' Changing the series changes both the order code and the VAT that applies to it.
        ActualizarCodigoPedido()
        CargarIVASerie()

    End Sub

    Private Sub cbFormaPago_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFormaPago.SelectedIndexChanged

        ' Only the second entry in the payment combo shows the payment-method panel. The due dates
        ' are regenerated whichever entry is chosen.
        If cbFormaPago.SelectedIndex = 1 Then
            pFPago.Visible = True
        Else
            pFPago.Visible = False
        End If

        GenerarVencimientos()

    End Sub 'Validando que se haga Visible el Panel

    Private Sub btnBuscarFPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFPago.Click
        Dim dlg As New dlgBuscador

        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.FormasPago
        dlg.ShowDialog()
        If dlg.Codigo <> "" Then
            ' Setting lbNFPago.Text raises lbNFPago_TextChanged, which regenerates the due dates.
            lbNFPago.Text = dlg.Codigo
            lbFPago.Text = dlg.Nombre
        End If

        dlg.Dispose()
    End Sub

    Private Sub GenerarVencimientos()

        ' While BloqueoCalculos is True, nothing is regenerated, so controls can be filled in bulk
        ' without repeated recalculation.
        If BloqueoCalculos = True Then Exit Sub

        ' The order of these steps matters: Pedido must first receive the current control values,
        ' then build its due dates, and only then can the calculated controls show them.
        ActualizarDatosClase()
        Pedido.GenerarVencimientos()
        ActualizarDatosControlesCalculados()

    End Sub

    Private Sub TotalVencimientos()

        ' Pedido is refreshed from the controls before summing, so edits just typed into the grid
        ' are counted.
        ActualizarDatosClase()
        Pedido.CalcularTotalVencimientos()

        'TRAE EL VALOR DE LA EMPRESA
        If Pedido.VisualizarDivisaEmpresa Then
            ' The label shows company-currency or foreign-currency totals, depending on
            ' VisualizarDivisaEmpresa, with two decimals. For example, a total of 1234.5 is shown
            ' as "1234.50".
            lblTotalVencim.Text = Pedido.TotalVencimientos.ToString("0.00")
        Else
            lblTotalVencim.Text = Pedido.TotalVencimientosDivisa.ToString("0.00")
        End If

    End Sub


    Private Sub btnFPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFPago.Click
        Dim dlg As New dlgFpago

        dlg.Origen = True

        dlg.Owner = Me
        dlg.ShowDialog()

        If dlg.Ok Then
            ' As with the search button, changing lbNFPago triggers regeneration of the due dates.
            lbNFPago.Text = dlg.FPago
            lbFPago.Text = dlg.Descripcion
        End If

        dlg.Dispose()
    End Sub

#End Region

#Region "Datagrids"

    '//////////////////////DATAGRIDS///////////////////////

    'VENCIMIENTOS

    'aqui terminamos la modificación de la celda
    Private Sub dgVencimientos_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgVencimientos.CellEndEdit

        ' The format handler is removed first so that it is never left attached after the edit
        ' ends.
        If TextodgVencimientos IsNot Nothing Then RemoveHandler TextodgVencimientos.TextChanged, AddressOf TextodgTextoVencimientos_TextChanged

        ' The totals are refreshed before the row is recalculated, because
        ' CalcularImporteFilaVencimiento uses Pedido.TotalVencimientos and
        ' TotalVencimientosDivisa.
        TotalVencimientos()

        If e.RowIndex >= 0 Then
            Select Case e.ColumnIndex
                Case cTotal.Index, cTotalDivisa.Index
                    ' This row comes from a new, separate table and is never added to it. It only
                    ' carries the two amounts into and out of CalcularImporteFilaVencimiento.
                    Dim dtVencimientos As New dsAplicacion.VencimientosDataTable
                    Dim row As dsAplicacion.VencimientosRow = dtVencimientos.NewRow

                    'CONVERTIR EN VALOR NUMÉRICO
                    row.Total = TextoNumerico(ExtraeCampo(dgVencimientos.Rows(e.RowIndex).Cells(cTotal.Name).Value, 0, "dd/MM/yy"), "0", -1, False)

                    'CONVERTIR EN VALOR NUMÉRICO
                    row.TotalDivisa = TextoNumerico(ExtraeCampo(dgVencimientos.Rows(e.RowIndex).Cells(cTotalDivisa.Name).Value, 0, "dd/MM/yy"), "0", -1, False)

                    ' The shared routine receives both currency amounts and the order totals and
                    ' adjusts them on the row. The results are written back with two decimals and
                    ' the totals are summed again so the label matches the corrected cell.
                    clsPedidoSalida.CalcularImporteFilaVencimiento(row, Pedido.VisualizarDivisaEmpresa, Pedido.TotalVencimientos, Pedido.TotalVencimientosDivisa, Pedido.Total, Pedido.TotalDivisa)
                    dgVencimientos.Rows(e.RowIndex).Cells(cTotal.Name).Value = row.Total.ToString("0.00")
                    dgVencimientos.Rows(e.RowIndex).Cells(cTotalDivisa.Name).Value = row.TotalDivisa.ToString("0.00")

                    TotalVencimientos()

            End Select

        End If

    End Sub

    Private Sub TextodgTextoVencimientos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' This applies the shared text-box formatting routine, in mode 6, to the cell editor as
        ' the user types in a total column.
        ModuloComun.FormatoTextBox(sender, 6)

    End Sub

    Private Sub dgVencimientos_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgVencimientos.EditingControlShowing
        Dim NColumna As String

        ' The column is taken from the first selected cell, and only the two amount columns get
        ' the format handler.
        If dgVencimientos.SelectedCells.Count > 0 Then
            'Coger en Evento de la celda que se está modificando
            NColumna = dgVencimientos.Columns(dgVencimientos.SelectedCells.Item(0).ColumnIndex).Name
            Select Case NColumna
                Case cTotal.Name, cTotalDivisa.Name

                    'obtenemos la instancia y le asignamos una función de controlador de evento
                    'si la columnas es igual....... 
                    TextodgVencimientos = CType(e.Control, DataGridViewTextBoxEditingControl)
                    AddHandler TextodgVencimientos.TextChanged, New System.EventHandler(AddressOf TextodgTextoVencimientos_TextChanged)
            End Select

        End If

    End Sub

    'VALIDAR FILAS
    Private Sub dgVencimientos_RowValidating(sender As Object, e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgVencimientos.RowValidating

        ' A negative index is not a data row, so it is skipped.
        If e.RowIndex < 0 Then Exit Sub

        ' A non-numeric or blank total only shows an error marker on the row. e.Cancel is not set,
        ' so the user can still leave the row.
        If Not IsNumeric(dgVencimientos.Rows(e.RowIndex).Cells(cTotal.Name).Value) Then
            dgVencimientos.Rows(e.RowIndex).ErrorText = "El importe total del vencimiento no puede estar en blanco"
        Else
            dgVencimientos.Rows(e.RowIndex).ErrorText = ""
        End If

    End Sub

#End Region

#Region "Acciones Botones Lineal Inferior"

    Private Sub btnRepresentantes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRepresentantes.Click
        Dim dlg As New dlgRepresentantes

        ' The representatives dialog follows the transporter pattern: on Ok, the combo is reloaded
        ' before the new code is selected.
        dlg.Origen = True
        dlg.Owner = Me
        dlg.ShowDialog()
        If dlg.Ok Then
            CargarComboRepresentantes()
            cbRepresentante.SelectedValue = dlg.Codigo
        End If
        dlg.Dispose()
    End Sub

    Private Sub btnAñadirVto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirVto.Click

        Dim dslocal As New DataSet
        ' The typed customer number is checked against the Clientes table, with single quotes
        ' doubled inside the literal. If no row comes back, the due-date grid is not changed.
        ConsultaSQL("SELECT NCliente FROM Clientes WHERE NCliente='" & txtNCliente.Text.Replace("'", "''") & "'", dslocal)
        If dslocal.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un cliente válido", MsgBoxStyle.Information)
        Else
            'Añadimos una fila vacia y la actualizamos con el mismo código que la anterior
            Dim NFila As Integer = dgVencimientos.Rows.Add()
            ' The number is the row count after the add. For example, with two rows already
            ' present the new row is numbered 3. The new row takes the delivery date, a zero
            ' amount and the cash class.
            dgVencimientos.Rows(NFila).Cells(cNumero.Name).Value = dgVencimientos.Rows.Count
            dgVencimientos.Rows(NFila).Cells(cFecha.Name).Value = Format(dtFechaEntrega.Value, "dd/MM/yyyy")
            dgVencimientos.Rows(NFila).Cells(cTotal.Name).Value = 0
            dgVencimientos.Rows(NFila).Cells(cClase.Name).Value = clsAlbaranSalida.NombreClaseVencimiento(clsAlbaranSalida.ClasesVencimientos.Contado)

            TotalVencimientos()

        End If
    End Sub

    Private Sub btnEliminarVto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarVto.Click
        Dim dslocal As New DataSet, Fila As DataGridViewRow

        ' This is the same customer check as when adding a due date, so rows cannot be deleted
        ' until a valid customer is entered.
        ConsultaSQL("SELECT NCliente FROM Clientes WHERE NCliente='" & txtNCliente.Text.Replace("'", "''") & "'", dslocal)
        If dslocal.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un cliente válido", MsgBoxStyle.Information)
        ElseIf dgVencimientos.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
        ElseIf MsgBox("¿Está seguro de eliminar el vencimiento actual?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then

            ' The first selected row is removed until none are left selected. The grid's new-row
            ' placeholder cannot be removed, so it is deselected instead, which lets the loop end.
            While dgVencimientos.SelectedRows.Count > 0
                If Not dgVencimientos.SelectedRows(0).IsNewRow Then
                    dgVencimientos.Rows.Remove(dgVencimientos.SelectedRows(0))
                Else
                    dgVencimientos.SelectedRows(0).Selected = False
                End If
            End While

            ' The rows are renumbered from 1. For example, after deleting the second of three
            ' rows, the former third row becomes number 2.
            For Each Fila In dgVencimientos.Rows
                Fila.Cells(cNumero.Name).Value = Fila.Index + 1
            Next

            TotalVencimientos()

        End If

    End Sub

#End Region

#Region "Eventos Panel Datos ==> textbox que disparan recálculos (lb...)"

    Private Sub lbTotal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbTotal.TextChanged
        ' A change to the displayed total regenerates the due dates, subject to BloqueoCalculos.
        GenerarVencimientos()
    End Sub

    Private Sub lbNFPago_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbNFPago.TextChanged
        GenerarVencimientos()
    End Sub


    Private Sub cbTipoRetencion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoRetencion.SelectedIndexChanged
        ' A different withholding type changes the order total, so the totals are recalculated.
        CalcularTotal()
    End Sub

    Private Sub chDescuento_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chDescuento.CheckedChanged
        Dim Fila As DataGridViewRow

        ' Discounts apply only to a priced order, so nothing happens while chValorado is
        ' unchecked.
        If Not chValorado.Checked Then Exit Sub
        EstadoControlesValoraciones()
        ' Each real row gets the customer's default discount, or an empty value when the box is
        ' cleared. Its amount and commission are then recalculated, and the totals are
        ' recalculated once after the loop.
        For Each Fila In dgConceptos.Rows
            If Not Fila.IsNewRow Then
                If chDescuento.Checked Then
                    If Not Fila.IsNewRow Then Fila.Cells(cDto.Name).Value = Pedido.DescuentoDefectoCliente
                Else
                    Fila.Cells(cDto.Name).Value = ""
                End If
                CalcularImporteFila(Fila.Index, Pedido.VisualizarDivisaEmpresa)

                ActualizarComisionFila(Fila.Index)

            End If
        Next
        CalcularTotal()
    End Sub

    Private Sub chDescuento2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chDescuento2.CheckedChanged
        Dim Fila As DataGridViewRow

        ' This works like chDescuento_CheckedChanged, but for the second discount column and the
        ' customer's second default discount.
        If Not chValorado.Checked Then Exit Sub
        EstadoControlesValoraciones()
        For Each Fila In dgConceptos.Rows
            If Not Fila.IsNewRow Then
                If chDescuento2.Checked Then
                    If Not Fila.IsNewRow Then Fila.Cells(cDto2.Name).Value = Pedido.Descuento2DefectoCliente
                Else
                    Fila.Cells(cDto2.Name).Value = ""
                End If
                CalcularImporteFila(Fila.Index, Pedido.VisualizarDivisaEmpresa)

                ActualizarComisionFila(Fila.Index)

            End If
        Next
        CalcularTotal()
    End Sub

#End Region

#Region "Fechas"

    Private Sub dtFechaEntrega_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtFechaEntrega.LostFocus
        Dim Cambiada As Boolean

        ' The Tag holds the date seen at the last focus loss, so only a real change marks the
        ' availability button. When the Tag is still empty, the first focus loss counts as a
        ' change.
        If Aplicacion.ControlarPrioridadPedidos Then
            Cambiada = False
            If dtFechaEntrega.Tag IsNot Nothing Then
                If CDate(dtFechaEntrega.Tag) <> dtFechaEntrega.Value Then Cambiada = True
            Else
                Cambiada = True
            End If
            If Cambiada Then btnRevisarDisponibilidad.BackColor = Color.LightCoral
            dtFechaEntrega.Tag = dtFechaEntrega.Value
        End If

    End Sub

    Private Sub dtFechaEntrega_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtFechaEntrega.ValueChanged

        ' The delivery date affects both the order code and the due dates, so both are refreshed
        ' on every change.
        ActualizarCodigoPedido()
        GenerarVencimientos()

    End Sub

#End Region

#Region "Eventos Cambio de IVA General"

    Private Sub cbTipoIVA_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoIVA.SelectedIndexChanged
        Dim Fila As DataGridViewRow

        ' Every real row is forced to the header VAT (text and key) and recalculated, which
        ' overwrites any VAT set per line.
        For Each Fila In dgConceptos.Rows 'Barremos los Datagrid Modificando su Valores porque se cambió la situación 
            If Not Fila.IsNewRow Then
                Fila.Cells(cTipoIva.Name).Value = cbTipoIVA.Text
                Fila.Cells(cNTipoIva.Name).Value = cbTipoIVA.SelectedValue
                CalcularImporteFila(Fila.Index, Pedido.VisualizarDivisaEmpresa)
            End If
        Next

        CalcularTotal()  'Recalculamos los Totales
    End Sub

    Private Sub chIvaXLinea_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chIvaXLinea.CheckedChanged
        Dim Fila As DataGridViewRow

        'Llamamos a la Rutina de Estado de Controles
        EstadoControlesValoraciones()
        'Sí está chequeado vamos a calcualar su equivalente de fila
        If chIvaXLinea.Checked Then
            'Activar
            ivaxlineaVentas = True
        Else
            ivaxlineaVentas = False
            For Each Fila In dgConceptos.Rows 'si está desmarcado calculamos por IVA del formulario
                If Not Fila.IsNewRow Then
                    Fila.Cells(cTipoIva.Name).Value = cbTipoIVA.Text
                    Fila.Cells(cNTipoIva.Name).Value = cbTipoIVA.SelectedValue
                    CalcularImporteFila(Fila.Index, Pedido.VisualizarDivisaEmpresa)
                End If
            Next
        End If
        'Cálculamos los totales del formulario
        CalcularTotal()
    End Sub

    Private Sub lbImporteRetencion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbImporteRetencion.TextChanged
        ' A change in the withholding amount feeds into the order total.
        CalcularTotal()
    End Sub

#End Region

#Region "Validación de Textbox"

    Private Sub txtNCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNCliente.TextChanged

        ' This applies the shared formatting routine, in mode 1, to the customer number as it is
        ' typed.
        ModuloComun.FormatoTextBox(sender, 1)

    End Sub

#End Region

#Region "Búsqueda de Artículos"

    Private Sub btnBuscarArticulo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarArticulo.Click
        ' The pending cell edit is committed before the search dialog opens, so the grid is not
        ' left in edit mode while rows are added.
        dgConceptos.EndEdit() ' forzamos que salga el eliminar situado en la ultima fila.)

        Dim dlg As New dlgBuscadorArticulos
        Dim Art As clsDatosArticulo
        Dim NFila As Integer

        dlg.Owner = Me
        dlg.ShowDialog()

        If dlg.Codigo <> "" Then

            Art = New clsDatosArticulo
            ' The tariff goes into one of two argument positions depending on
            ' FuncionamientoGruposTarifas, and the other position gets an empty string.
            Art.CargarDatosDesdeColumna(dlg.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", txtNCliente.Text, "", IIf(Not Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), False, IIf(Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), "")

            ' NArticulo greater than zero means the article was found and loaded.
            If Art.NArticulo > 0 Then
                If Art.UsarTallasColores Then
                    ' An article with sizes and colours adds one row per combination. The article
                    ' is reloaded with that combination's size and colour, and the row uses that
                    ' combination's quantity.
                    Dim dtCombinaciones As New dsAplicacion.CombinacionesArticuloDataTable
                    dtCombinaciones = Art.AñadirCombinaciones(Art.NArticulo)
                    For Each fila As DataRow In dtCombinaciones.Rows
                        Art.CargarDatosDesdeColumna(dlg.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, fila("Talla"), fila("Color"), "", "", txtNCliente.Text, "", IIf(Not Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), False, IIf(Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), "")
                        Art.NMedida = Art.NMedidaVentaDefecto
                        Art.CantidadMedida = Art.CantidadMedidaVentaDefecto
                        NFila = NuevaFilaConceptos()
                        AsignarDatosFilaConceptos(NFila, Art, fila("Cantidad"), "")
                        ValidarDatosFila(NFila)
                        ComprobarStockDisponibleFila(NFila, True)

                    Next

                Else
                    ' A plain article adds a single row with the default sales unit and an empty
                    ' quantity. The row is then validated and its stock is checked.
                    Art.NMedida = Art.NMedidaVentaDefecto
                    Art.CantidadMedida = Art.CantidadMedidaVentaDefecto
                    NFila = NuevaFilaConceptos()
                    AsignarDatosFilaConceptos(NFila, Art, "", "")
                    ValidarDatosFila(NFila)
                    ComprobarStockDisponibleFila(NFila, True)
                End If

                'Recalculamos los Totales
                CalcularTotal()

            End If

        End If
    End Sub


    ''' <summary>
    ''' Returns the index of the new concept row. When exactly one row is selected, the blank row is
    ''' moved up to sit just above the selected row. For example, with row 2 selected and Add
    ''' returning 5, InsertCopy puts a copy at 2, the selected row moves to 3 and the original blank
    ''' moves to 6. Row 6 is then removed and the method returns 3 - 1 = 2.
    ''' </summary>
    Private Function NuevaFilaConceptos() As Integer
        Dim NFila As Integer

        NFila = dgConceptos.Rows.Add()
        If dgConceptos.SelectedRows.Count = 1 Then
            dgConceptos.Rows.InsertCopy(NFila, dgConceptos.SelectedRows(0).Index)
            dgConceptos.Rows.RemoveAt(NFila + 1)
            NFila = dgConceptos.SelectedRows(0).Index - 1
        End If
        Return NFila
    End Function

#End Region


End Class
