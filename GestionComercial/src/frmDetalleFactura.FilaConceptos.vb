' Handles the concept lines and due dates of a sales invoice form. Rows enter the dgConceptos grid
' from selected delivery notes, from the article search or as blank rows. Each row recalculation
' follows the same round trip: AsignarDatosTablaFila turns the grid row into a
' DetalleFacturaSalidaRow, a shared clsFacturaSalida method computes on it, and
' AsignarDatosFilaTabla writes the result back to the row. After bulk row changes CalcularTotal
' runs, and changes to the lbTotal or lbNFPago text regenerate the due dates. The
' TextodgVencimientos field holds the due-date grid's editing control only while a cTotal cell is
' being edited.
Imports GestionComercial.ModuloComun
Imports GestionComercial.clsColoresFilas
Imports GestionComercial.ModuloNumeros
Partial Public Class frmDetalleFactura
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds the concepts of delivery notes chosen in a dialog, but only after the client number is
    ''' found in Clientes. ActualizarDatosClase runs before the load and ActualizarDatosControles
    ''' runs after it, so Factura and the controls are synchronised around CargarAlbaranesFactura.
    ''' </summary>
    Private Sub btnAñadirAlbaran_Click(sender As System.Object, e As System.EventArgs) Handles btnAñadirAlbaran.Click
        Dim DlgAlbaranes As dlgAñadirAlbaranes
        Dim DatosCliente As New DataSet
        Dim Albaranes As dsAplicacion.AlbaranesDataTable

        ' Single quotes are doubled so the typed client number stays inside the SQL literal. With
        ' zero matching rows, only the message is shown and the dialog never opens.
        Call ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & Replace(txtNCliente.Text, "'", "''") & "'", DatosCliente)
        If DatosCliente.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un cliente válido", MsgBoxStyle.Information)
        Else
            DlgAlbaranes = New dlgAñadirAlbaranes
            DlgAlbaranes.NCliente = txtNCliente.Text
            DlgAlbaranes.ShowDialog()
            If DlgAlbaranes.ok Then
                ActualizarDatosClase()

                Albaranes = New dsAplicacion.AlbaranesDataTable

                ' With an empty selection array the loop body never runs, and an empty table is
                ' still passed to CargarAlbaranesFactura.
                For Fila As Integer = 0 To DlgAlbaranes.Albaranes.GetLength(0) - 1

                    Albaranes.AddAlbaranesRow(DlgAlbaranes.Albaranes(Fila))

                Next Fila

                Me.Factura.CargarAlbaranesFactura(Albaranes, Now, False, "A")

                ActualizarDatosControles()
            End If
        End If
    End Sub

    ''' <summary>
    ''' lbNFPago and lbTotal both regenerate the due dates, so a change in either the payment method
    ''' label or the total rebuilds the schedule.
    ''' </summary>
    Private Sub lbNFPago_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbNFPago.TextChanged
        'TextChanged pq de lo contrario se ejecuta en segundo plano demasiadas veces
        GenerarVencimientos()
    End Sub

    Private Sub lbTotal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbTotal.TextChanged
        'TextChanged pq de lo contrario se ejecuta en segundo plano demasiadas veces
        GenerarVencimientos()
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it does nothing until it is attached with AddHandler. It applies
    ''' format code 6, the same code used by txtPortes and the due-date total cell.
    ''' </summary>
    Public Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        'EventArgs para sobrecargar el TextChanged (no exige el parametro para este evento) (pulsar f1)
        Call FormatoTextBox(sender, 6)
    End Sub

    ''' <summary>
    ''' Same pattern as editingControlNum_TextChanged, but with format code 55.
    ''' </summary>
    Public Sub editingControlCar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Call FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' DataGridView reuses its editing control across cells, so the handler added in
    ''' EditingControlShowing is removed here. Without this, handlers would pile up and format text
    ''' typed into other columns. The due-date sum is recomputed after every edit.
    ''' </summary>
    Private Sub dgVencimientos_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgVencimientos.CellEndEdit
        If TextodgVencimientos IsNot Nothing Then
            RemoveHandler TextodgVencimientos.TextChanged, AddressOf TextodgTextoVencimientos_TextChanged
        End If
        Call TotalVencimientos()
    End Sub

    Private Sub TextodgTextoVencimientos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Call FormatoTextBox(sender, 6)
    End Sub

    ''' <summary>
    ''' The formatting handler is attached only when the cell being edited belongs to the cTotal
    ''' column. The SelectedCells check guards the CurrentCell access.
    ''' </summary>
    Private Sub dgVencimientos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgVencimientos.EditingControlShowing
        If dgVencimientos.SelectedCells.Count > 0 Then
            If dgVencimientos.Columns(dgVencimientos.CurrentCell.ColumnIndex).Name = cTotal.Name Then
                TextodgVencimientos = e.Control
                AddHandler TextodgVencimientos.TextChanged, AddressOf TextodgTextoVencimientos_TextChanged
            End If
        End If
    End Sub

    ''' <summary>
    ''' Marks the row with an error icon when its total is blank or non-numeric. e.Cancel is never
    ''' set, so the user can still leave the row; the text is cleared once the value becomes
    ''' numeric.
    ''' </summary>
    Private Sub dgVencimientos_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgVencimientos.RowValidating
        If e.RowIndex >= 0 Then
            If Not IsNumeric(dgVencimientos.Rows(e.RowIndex).Cells(cTotal.Name).Value) Then
                dgVencimientos.Rows(e.RowIndex).ErrorText = "El importe total del vencimiento no puede estar en blanco"
            Else
                dgVencimientos.Rows(e.RowIndex).ErrorText = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' The combo is reloaded before the returned code is selected, so a representative created in
    ''' the dialog is already among its items. Dispose is needed because a form shown with
    ''' ShowDialog is not disposed when it closes.
    ''' </summary>
    Private Sub btnRepresentantes_Click(sender As System.Object, e As System.EventArgs) Handles btnRepresentantes.Click
        Dim f As New dlgRepresentantes

        f.Origen = True
        f.Owner = Me
        f.ShowDialog()

        If f.Ok Then
            CargarComboRepresentantes()
            cbRepresentante.SelectedValue = f.Codigo
        End If
        f.Dispose()
    End Sub

    Private Sub lbTotal_Click(sender As System.Object, e As System.EventArgs) Handles lbTotal.Click
    End Sub

    ''' <summary>
    ''' Shows or hides the second discount column, then resets that discount on every existing row.
    ''' It becomes the client's default when checked and blank when unchecked. Each row's amount and
    ''' commission are then recomputed, followed by the invoice total.
    ''' </summary>
    Private Sub chDescuento2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chDescuento2.CheckedChanged
        If chDescuento2.Checked Then
            dgConceptos.Columns(cDto2.Name).Visible = True
        Else
            dgConceptos.Columns(cDto2.Name).Visible = False
        End If

        ' Runs before the row loop, because CalcularImporteFila reads
        ' cbTipoCalculoDescuentos.SelectedIndex.
        ActualizarTipoCalculoDescuento()

        For Each Fila As DataGridViewRow In dgConceptos.Rows
            If Not Fila.IsNewRow Then
                If chDescuento2.Checked Then
                    If Not Fila.IsNewRow Then Fila.Cells(cDto2.Name).Value = Factura.Descuento2DefectoCliente
                Else
                    Fila.Cells(cDto2.Name).Value = ""
                End If
                Call CalcularImporteFila(Fila.Index)
                Call ActualizarComisionFila(Fila.Index)
            End If
        Next Fila

        Call CalcularTotal()
    End Sub

    Private Sub txtNCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNCliente.TextChanged
        Call FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Each keystroke in the shipping field reformats the text and recomputes the invoice total.
    ''' </summary>
    Private Sub txtPortes_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPortes.TextChanged
        Call FormatoTextBox(sender, 6)
        Call CalcularTotal()
    End Sub

    ''' <summary>
    ''' Recomputes one row's amount through the table-row round trip. The cTasas cell Tag passes the
    ''' TasasDocumentosDataTable built in AsignarDatosFilaConceptos, or Nothing when the article has
    ''' no taxes. The commission value is recomputed afterwards from the new amount.
    ''' </summary>
    Private Sub CalcularImporteFila(ByVal Fila As Integer)
        Dim DatosFila As dsAplicacion.DetalleFacturaSalidaRow

        DatosFila = AsignarDatosTablaFila(dgConceptos.Rows(Fila))
        clsFacturaSalida.CalcularImporteFila(DatosFila, chDescuento.Checked, chDescuento2.Checked, cbTipoCalculoDescuentos.SelectedIndex, dgConceptos.Rows(Fila).Cells(cTasas.Index).Tag)
        AsignarDatosFilaTabla(DatosFila, dgConceptos.Rows(Fila))

        CalcularValorComisionFila(Fila)
    End Sub

    ''' <summary>
    ''' Converts txtDtoPPago with TextoNumerico and a second argument of 0, so the commission value
    ''' can be computed even when that text is not a valid number.
    ''' </summary>
    Private Sub CalcularValorComisionFila(ByVal Fila As Integer)
        Dim DatosFila As dsAplicacion.DetalleFacturaSalidaRow

        DatosFila = AsignarDatosTablaFila(dgConceptos.Rows(Fila))
        clsFacturaSalida.CalcularValorComisionFila(DatosFila, TextoNumerico(txtDtoPPago.Text, 0))
        AsignarDatosFilaTabla(DatosFila, dgConceptos.Rows(Fila))
    End Sub

    Private Sub CalcularPorcentajeComisionFila(ByVal Fila As Integer)
        Dim DatosFila As dsAplicacion.DetalleFacturaSalidaRow

        DatosFila = AsignarDatosTablaFila(dgConceptos.Rows(Fila))
        clsFacturaSalida.CalcularPorcentajeComisionFila(DatosFila, TextoNumerico(txtDtoPPago.Text, 0))
        AsignarDatosFilaTabla(DatosFila, dgConceptos.Rows(Fila))
    End Sub

    ''' <summary>
    ''' Unlike CalcularValorComisionFila, this also passes the client number, both discount flags
    ''' and the discount calculation type.
    ''' </summary>
    Private Sub ActualizarComisionFila(ByVal Fila As Integer)
        Dim DatosFila As dsAplicacion.DetalleFacturaSalidaRow

        DatosFila = AsignarDatosTablaFila(dgConceptos.Rows(Fila))
        clsFacturaSalida.ActualizarComisionFila(DatosFila, txtNCliente.Text, chDescuento.Checked, chDescuento2.Checked, TextoNumerico(txtDtoPPago.Text, 0), cbTipoCalculoDescuentos.SelectedIndex)
        AsignarDatosFilaTabla(DatosFila, dgConceptos.Rows(Fila))
    End Sub

    ''' <summary>
    ''' Copies the general VAT type text and key into every existing row and recalculates it. It
    ''' does this even when chIvaXLinea is checked, so per-line VAT values are overwritten.
    ''' </summary>
    Private Sub cbTipoIVA_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoIVA.SelectedIndexChanged
        For Each Fila As DataGridViewRow In dgConceptos.Rows
            If Not Fila.IsNewRow Then
                Fila.Cells(cTipoIva.Name).Value = cbTipoIVA.Text
                Fila.Cells(cNTipoIva.Name).Value = cbTipoIVA.SelectedValue

                CalcularImporteFila(Fila.Index)
            End If
        Next Fila

        Call CalcularTotal()
    End Sub

    ''' <summary>
    ''' Checking only swaps which control is visible and leaves row values alone. Unchecking also
    ''' forces the general VAT type back onto every row.
    ''' </summary>
    Private Sub chIvaXLinea_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chIvaXLinea.CheckedChanged
        If chIvaXLinea.Checked Then
            pIva.Visible = False
            cTipoIva.Visible = True
        Else
            cTipoIva.Visible = False
            pIva.Visible = True

            For Each Fila As DataGridViewRow In dgConceptos.Rows
                If Not Fila.IsNewRow Then
                    Fila.Cells(cTipoIva.Name).Value = cbTipoIVA.Text
                    Fila.Cells(cNTipoIva.Name).Value = cbTipoIVA.SelectedValue

                    CalcularImporteFila(Fila.Index)
                End If
            Next Fila
        End If

        Call CalcularTotal()
    End Sub

    Private Sub btnBuscarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulo.Click
        Dim BuscadorArticulos As dlgBuscadorArticulos

        ' Commits any pending cell edit before rows are added or shifted.
        dgConceptos.EndEdit()
        BuscadorArticulos = New dlgBuscadorArticulos
        BuscadorArticulos.Owner = Me
        BuscadorArticulos.ShowDialog()

        ' An empty Codigo means nothing was chosen, and NArticulo > 0 means the article was found.
        ' Articles with sizes and colours add one row per combination, using that combination's
        ' Cantidad.
        If BuscadorArticulos.Codigo <> "" Then
            Dim DatosArticulo As clsDatosArticulo, _
                Fila As Integer, _
                Combinaciones As dsAplicacion.CombinacionesArticuloDataTable, _
                DatosCombinacion As System.Data.DataRow

            DatosArticulo = New clsDatosArticulo
            DatosArticulo.CargarDatosDesdeColumna(BuscadorArticulos.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, , , , , txtNCliente.Text)

            If DatosArticulo.NArticulo > 0 Then
                If DatosArticulo.UsarTallasColores Then
                    Combinaciones = New dsAplicacion.CombinacionesArticuloDataTable
                    Combinaciones = DatosArticulo.AñadirCombinaciones(DatosArticulo.NArticulo)
                    For Each DatosCombinacion In Combinaciones.Rows
                        ' Reloads the article filtered by this combination's size and colour, so
                        ' prices and codes match the row being added. The default sale measure is
                        ' then applied before the row is filled.
                        DatosArticulo.CargarDatosDesdeColumna(BuscadorArticulos.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, DatosCombinacion("Talla"), DatosCombinacion("Color"), , , txtNCliente.Text)
                        DatosArticulo.NMedida = DatosArticulo.NMedidaVentaDefecto
                        DatosArticulo.CantidadMedida = DatosArticulo.CantidadMedidaVentaDefecto

                        Fila = NuevaFilaConceptos()
                        AsignarDatosFilaConceptos(Fila, DatosArticulo, DatosCombinacion("Cantidad"))

                        ValidarDatosFila(Fila)
                    Next
                Else
                    DatosArticulo.NMedida = DatosArticulo.NMedidaVentaDefecto
                    DatosArticulo.CantidadMedida = DatosArticulo.CantidadMedidaVentaDefecto
                    Fila = NuevaFilaConceptos()
                    AsignarDatosFilaConceptos(Fila, DatosArticulo)

                    ValidarDatosFila(Fila)
                End If

                ' The total is computed once after all rows are added, not per row.
                CalcularTotal()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rows.Add appends a blank row. When one row is selected, InsertCopy copies that blank row to
    ''' the selected position, and the original, pushed down to Fila + 1, is removed. Example: with
    ''' the selection at 1 and Add returning 4, the blank copy lands at 1 and index 5 is removed.
    ''' </summary>
    Private Sub btnAñadirArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirArticulo.Click
        Dim Fila As Integer

        Fila = dgConceptos.Rows.Add

        If dgConceptos.SelectedRows.Count = 1 Then
            dgConceptos.Rows.InsertCopy(Fila, dgConceptos.SelectedRows(0).Index)
            dgConceptos.Rows.RemoveAt(Fila + 1)
        End If
    End Sub

    Private Sub btnEliminarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarArticulo.Click
        If dgConceptos.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
        Else
            ' Works on SelectedRows(0) until nothing is selected. The uncommitted new row cannot
            ' be removed, so it is only deselected; otherwise the loop would never end.
            While dgConceptos.SelectedRows.Count > 0
                If Not dgConceptos.SelectedRows(0).IsNewRow Then
                    dgConceptos.Rows.Remove(dgConceptos.SelectedRows(0))
                Else
                    dgConceptos.SelectedRows(0).Selected = False
                End If
            End While
            Call CalcularTotal()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same insert-above-selection method as btnAñadirArticulo_Click and returns the blank
    ''' row's index. The selected row moves down by one, so its new index minus 1 is the inserted
    ''' row. Example: a row selected at 2 moves to 3, and 2 is returned. With no single selection,
    ''' the appended index is returned.
    ''' </summary>
    Private Function NuevaFilaConceptos() As Integer
        Dim Fila As Integer

        'Este código es para cuado se usa el buscador para insertar articulos
        Fila = dgConceptos.Rows.Add

        If dgConceptos.SelectedRows.Count = 1 Then
            dgConceptos.Rows.InsertCopy(Fila, dgConceptos.SelectedRows(0).Index)
            dgConceptos.Rows.RemoveAt(Fila + 1)
            Fila = dgConceptos.SelectedRows(0).Index - 1
        End If

        NuevaFilaConceptos = Fila
    End Function

    ''' <summary>
    ''' Fills every article-derived cell of a row, then recomputes its amount and commission.
    ''' Cantidad is written only when numeric, so the empty default keeps the quantity already in
    ''' the row.
    ''' </summary>
    Private Sub AsignarDatosFilaConceptos(ByVal Fila As Integer, ByVal DatosArticulo As clsDatosArticulo, Optional ByVal Cantidad As String = "", Optional ByVal ColumnaOrigen As String = "")
        Dim DsTasas As dsAplicacion.TasasDocumentosDataTable, _
            TasaArticulo As dsAplicacion.TasasRow, _
            Precio As Decimal, _
            ColorFondoDefecto As Drawing.Color

        dgConceptos.Rows(Fila).Cells(cNArticulo.Name).Value = DatosArticulo.NArticulo
        dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = DatosArticulo.Referencia
        dgConceptos.Rows(Fila).Cells(cArticulo.Name).Value = DatosArticulo.Nombre

        If IsNumeric(Cantidad) Then dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value = Cantidad

        ' Size and colour that the article search was filtered by are written first. If the row's
        ' resulting combination does not exist, the unfiltered parts come from the article. If it
        ' exists but differs from the loaded data, the article is reloaded for that combination so
        ' the values below match it.
        If DatosArticulo.TallaFiltrada Then dgConceptos.Rows(Fila).Cells(cTalla.Name).Value = DatosArticulo.Talla
        If DatosArticulo.ColorFiltrado Then dgConceptos.Rows(Fila).Cells(cColor.Name).Value = DatosArticulo.Color
        If Not clsDatosArticulo.ExisteCombinacion(DatosArticulo.NArticulo, dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows(Fila).Cells(cColor.Name).Value) Then
            If Not DatosArticulo.TallaFiltrada Then dgConceptos.Rows(Fila).Cells(cTalla.Name).Value = DatosArticulo.Talla
            If Not DatosArticulo.ColorFiltrado Then dgConceptos.Rows(Fila).Cells(cColor.Name).Value = DatosArticulo.Color
        ElseIf dgConceptos.Rows(Fila).Cells(cTalla.Name).Value <> DatosArticulo.Talla Or dgConceptos.Rows(Fila).Cells(cColor.Name).Value <> DatosArticulo.Color Then
            DatosArticulo.CargarDatosDesdeColumna(DatosArticulo.NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows(Fila).Cells(cColor.Name).Value, , , txtNCliente.Text)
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
        dgConceptos.Rows(Fila).Cells(cMedida.Name).ToolTipText = DatosArticulo.InformacionMedidas

        ' Measure choice: a filtered measure wins. Otherwise the row's current measure is kept,
        ' with its own quantity, if it exists for this size and colour. Failing both, the
        ' article's default sale measure and quantity are used.
        If DatosArticulo.MedidaFiltrada Then
            dgConceptos.Rows(Fila).Cells(cMedida.Name).Value = DatosArticulo.NMedida
            dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value = CStr(DatosArticulo.CantidadMedida)
        ElseIf clsDatosArticulo.ExisteMedida(DatosArticulo.NArticulo, dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows(Fila).Cells(cColor.Name).Value, dgConceptos.Rows(Fila).Cells(cMedida.Name).Value) Then
            dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value = clsDatosArticulo.CantidadMedidaCombinacion(DatosArticulo.NArticulo, dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows(Fila).Cells(cColor.Name).Value, dgConceptos.Rows(Fila).Cells(cMedida.Name).Value)
        Else
            dgConceptos.Rows(Fila).Cells(cMedida.Name).Value = DatosArticulo.NMedidaVentaDefecto
            dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value = DatosArticulo.CantidadMedidaVentaDefecto
        End If

        ' Despite its name, Precio holds the measure quantity multiplier. Example: PrecioVenta
        ' 2.50 with a measure quantity of 12 gives 30.00, formatted with DecimCompra.
        Precio = TextoNumerico(dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value, 1)

        dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = (DatosArticulo.PrecioVenta * Precio).ToString(Aplicacion.Decimales.DecimCompra)
        dgConceptos.Rows(Fila).Cells(cPrecioTarifa.Name).Value = (DatosArticulo.PrecioVentaSinOferta * Precio).ToString(Aplicacion.Decimales.DecimCompra)
        dgConceptos.Rows(Fila).Cells(cPrecioOfertaTarifa.Name).Value = (DatosArticulo.PrecioVentaOferta * Precio).ToString(Aplicacion.Decimales.DecimCompra)
        dgConceptos.Rows(Fila).Cells(cOfertaActivaTarifa.Name).Value = DatosArticulo.OfertaActiva

        dgConceptos.Rows(Fila).Cells(cCodigoIntrastat.Name).Value = DatosArticulo.CodigoIntrastat

        If DatosArticulo.OfertaActiva Then
            dgConceptos.Rows(Fila).Cells(cPrecio.Name).Style.BackColor = Drawing.Color.Coral
            dgConceptos.Rows(Fila).Cells(cPrecio.Name).ToolTipText = "Oferta Activa"
        Else
            ' ColorFondoDefecto is never assigned, so it is Color.Empty, and the cell falls back
            ' to the grid's inherited background.
            dgConceptos.Rows(Fila).Cells(cPrecio.Name).Style.BackColor = ColorFondoDefecto
            dgConceptos.Rows(Fila).Cells(cPrecio.Name).ToolTipText = Nothing
        End If

        ' Cost uses the same measure multiplier as the prices, applied to PrecioEscandallado.
        dgConceptos.Rows(Fila).Cells(cCoste.Name).Value = (DatosArticulo.PrecioEscandallado * CDec(TextoNumerico(dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value, 1))).ToString(Aplicacion.Decimales.DecimCompra)

        ' A discount is filled only when the cell holds no number. A non-Nothing column Tag takes
        ' priority over the client's default.
        If Not IsNumeric(ExtraeCampo(dgConceptos.Rows(Fila).Cells(cDto.Name).Value, , "dd/MM/yy")) Then dgConceptos.Rows(Fila).Cells(cDto.Name).Value = IIf(cDto.Tag Is Nothing, Factura.DescuentoDefectoCliente, cDto.Tag)
        If Not IsNumeric(ExtraeCampo(dgConceptos.Rows(Fila).Cells(cDto2.Name).Value, , "dd/MM/yy")) Then dgConceptos.Rows(Fila).Cells(cDto2.Name).Value = IIf(cDto2.Tag Is Nothing, Factura.Descuento2DefectoCliente, cDto2.Tag)

        ' VAT source: the article's own type when per-line VAT is on and the article has one.
        ' Otherwise the general combo when per-line VAT is off and something is selected in it. As
        ' a last resort, the first item of the cTipoIva column.
        If chIvaXLinea.Checked And ExtraeCampo(DatosArticulo.NIVA) <> "" Then
            dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = DatosArticulo.TipoIVA
            dgConceptos.Rows(Fila).Cells(cNTipoIva.Name).Value = DatosArticulo.NIVA
        ElseIf Not chIvaXLinea.Checked And cbTipoIVA.SelectedIndex >= 0 Then
            dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = cbTipoIVA.Text
            dgConceptos.Rows(Fila).Cells(cNTipoIva.Name).Value = cbTipoIVA.SelectedValue
        Else
            dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = CStr(ExtraeCampo(cTipoIva.Items(0)))
            dgConceptos.Rows(Fila).Cells(cNTipoIva.Name).Value = clsAlbaranSalida.NumeroTipoIva(ExtraeCampo(cTipoIva.Items(0)))
        End If

        ' An empty return reason is filled from the default combo, so existing reasons are kept.
        If dgConceptos.Rows(Fila).Cells(cMotivoDevolucion.Name).Value Is Nothing Or dgConceptos.Rows(Fila).Cells(cMotivoDevolucion.Name).Value = "" Then
            dgConceptos.Rows(Fila).Cells(cMotivoDevolucion.Name).Value = cbMotivoDevolucionDefecto.Text
            dgConceptos.Rows(Fila).Cells(cNMotivoDevolucion.Name).Value = cbMotivoDevolucionDefecto.SelectedValue
        End If

        ' Article taxes are summed into cTotalTasas and stored as a table in the cTasas Tag, keyed
        ' by this row index, for CalcularImporteFila. Example: taxes of 0.10 and 0.25 give 0.35.
        ' Without taxes the total is blanked and the Tag is cleared.
        dgConceptos.Rows(Fila).Cells(cTotalTasas.Index).Value = 0

        If DatosArticulo.Tasas.Rows.Count > 0 Then
            DsTasas = New dsAplicacion.TasasDocumentosDataTable

            For Each TasaArticulo In DatosArticulo.Tasas.Rows
                DsTasas.AddTasasDocumentosRow(DatosArticulo.NArticulo, TasaArticulo.NTasa, TasaArticulo.Nombre, TasaArticulo.Precio, Fila)
                dgConceptos.Rows(Fila).Cells(cTotalTasas.Index).Value += TextoNumerico(TasaArticulo.Precio, 0)
            Next TasaArticulo

            dgConceptos.Rows(Fila).Cells(cTasas.Index).Tag = DsTasas
        Else
            dgConceptos.Rows(Fila).Cells(cTotalTasas.Index).Value = ""
            dgConceptos.Rows(Fila).Cells(cTasas.Index).Tag = Nothing
        End If

        ' The amount is computed before the commission, because the commission is calculated from
        ' the row values the amount step writes back.
        Call CalcularImporteFila(Fila)

        Call ActualizarComisionFila(Fila)
    End Sub
End Class
