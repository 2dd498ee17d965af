' Supports the detail view of an outgoing delivery note. It turns detail grid rows into typed
' dataset rows and moves each line's stock locations between Albaran.dtDetalleUbicaciones and an
' array kept in the Tag of the row's cUbicacionesStock cell. It reacts to header controls: return
' mode, discount calculation, early payment discount, delivery address, bank account and
' representative lookup. A context menu on the price column restores tariff or offer prices, and a
' timer refreshes the sending progress and history. After any price change the code runs the same
' chain each time: CalcularImporteFila, then ActualizarComisionFila, then ValidarDatosFila where
' used, then CalcularTotal. BloqueoCalculos stops combo handlers from reloading data while the
' form fills them.
Imports System
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms
Imports iTextSharp.text
Imports iTextSharp.text.pdf


Partial Public Class frmDetalleAlbaran
    Inherits System.Windows.Forms.Form

#Region "DataGridView"

    ''' <summary>
    ''' Builds a detached DetalleAlbaranSalidaRow from a fresh, throwaway table, so the returned row
    ''' belongs to no table until the caller adds it. Text cells are read through ExtraeCampo and
    ''' numeric cells through TextoNumerico.
    ''' </summary>
    Private Function AsignarDatosTablaFila(ByRef FilaGrid As DataGridViewRow) As dsAplicacion.DetalleAlbaranSalidaRow
        Dim TmpTabla As New dsAplicacion.DetalleAlbaranSalidaDataTable
        Dim TmpRow As dsAplicacion.DetalleAlbaranSalidaRow
        TmpRow = TmpTabla.NewDetalleAlbaranSalidaRow
        ' The concept number is the grid row index. This same index is the key that
        ' AsignarDatosUbicacionesFilaTabla filters on and that AsignarDatosUbicacionesTablaClase
        ' writes back, so moving or removing grid rows changes which locations belong to a line.
        TmpRow.NConcepto = FilaGrid.Index
        ' The row's Tag holds the article number. btnAsignarMotivoDevolucionDetalle_Click tests
        ' this same Tag to pick out article lines.
        TmpRow.NArticulo = ModuloComun.TextoNumerico(FilaGrid.Tag, Nothing)
        TmpRow.Referencia = ModuloComun.ExtraeCampo(FilaGrid.Cells(cReferencia.Name).Value, "", "dd/MM/yy")
        TmpRow.CodBarras = ModuloComun.ExtraeCampo(FilaGrid.Cells(cCodBarras.Name).Value, "", "dd/MM/yy")
        TmpRow.CodBarras2 = ModuloComun.ExtraeCampo(FilaGrid.Cells(cCodBarras2.Name).Value, "", "dd/MM/yy")
        TmpRow.ReferenciaCliente = ModuloComun.ExtraeCampo(FilaGrid.Cells(cReferenciaCliente.Name).Value, "", "dd/MM/yy")
        TmpRow.CodBarrasCliente = ModuloComun.ExtraeCampo(FilaGrid.Cells(cCodBarrasCliente.Name).Value, "", "dd/MM/yy")
        TmpRow.ReferenciaProveedor = ModuloComun.ExtraeCampo(FilaGrid.Cells(cReferenciaProveedor.Name).Value, "", "dd/MM/yy")
        TmpRow.CodBarrasProveedor = ModuloComun.ExtraeCampo(FilaGrid.Cells(cCodBarrasProveedor.Name).Value, "", "dd/MM/yy")
        TmpRow.Concepto = ModuloComun.ExtraeCampo(FilaGrid.Cells(cArticulo.Name).Value, "", "dd/MM/yy")
        TmpRow.Color = ModuloComun.ExtraeCampo(FilaGrid.Cells(cColor.Name).Value, "", "dd/MM/yy")
        TmpRow.Talla = ModuloComun.ExtraeCampo(FilaGrid.Cells(cTalla.Name).Value, "", "dd/MM/yy")
        TmpRow.Cantidad = ModuloComun.TextoNumerico(FilaGrid.Cells(cCantidad.Name).Value)
        TmpRow.NMedida = ModuloComun.ExtraeCampo(FilaGrid.Cells(cMedida.Name).Value, "", "dd/MM/yy")
        TmpRow.CantidadMedida = ModuloComun.TextoNumerico(FilaGrid.Cells(cCantidadMedida.Name).Value)
        TmpRow.NLote = ModuloComun.ExtraeCampo(FilaGrid.Cells(cNLote.Name).Value, "", "dd/MM/yy")
        TmpRow.Precio = ModuloComun.TextoNumerico(FilaGrid.Cells(cPrecio.Name).Value)
        TmpRow.Dto = ModuloComun.TextoNumerico(FilaGrid.Cells(cDto.Name).Value)
        TmpRow.ImporteConDto1 = ModuloComun.TextoNumerico(FilaGrid.Cells(cImporteConDto1.Name).Value)
        TmpRow.Dto2 = ModuloComun.TextoNumerico(FilaGrid.Cells(cDto2.Name).Value)
        TmpRow.Importe = ModuloComun.TextoNumerico(FilaGrid.Cells(cImporte.Name).Value)
        TmpRow.NombreTipoIva = ModuloComun.ExtraeCampo(FilaGrid.Cells(cTipoIva.Name).Value, "", "dd/MM/yy")
        TmpRow.NTipoIva = ModuloComun.ExtraeCampo(FilaGrid.Cells(cNTipoIva.Name).Value, "", "dd/MM/yy")
        TmpRow.NPedido = ModuloComun.ExtraeCampo(FilaGrid.Cells(cNPedido.Name).Value, "", "dd/MM/yy")
        TmpRow.PorcentajeComision = ModuloComun.TextoNumerico(FilaGrid.Cells(cPorcCom.Name).Value)
        TmpRow.ValorComision = ModuloComun.TextoNumerico(FilaGrid.Cells(cValCom.Name).Value)
        TmpRow.NMotivoDevolucion = FilaGrid.Cells(cNMotivoDevolucion.Name).Value
        TmpRow.NombreMotivoDevolucion = ModuloComun.ExtraeCampo(FilaGrid.Cells(cMotivoDevolucion.Name).Value, "", "dd/MM/yy")
        TmpRow.Coste = CDbl(FilaGrid.Cells(cCoste.Name).Value)
        TmpRow.PrecioTarifa = ModuloComun.TextoNumerico(FilaGrid.Cells(cPrecioTarifa.Name).Value)
        TmpRow.PrecioOfertaTarifa = ModuloComun.TextoNumerico(FilaGrid.Cells(cPrecioOfertaTarifa.Name).Value)
        TmpRow.OfertaActivaTarifa = ModuloComun.ExtraeCampo(FilaGrid.Cells(cOfertaActivaTarifa.Name).Value, False, "dd/MM/yy")
        Return TmpRow
    End Function

    ''' <summary>
    ''' Loads the stock locations of one detail line from the class table into an array stored in
    ''' the Tag of the line's cUbicacionesStock cell. The Tag is set to Nothing when the table is
    ''' empty or has no entries for this line.
    ''' </summary>
    Private Sub AsignarDatosUbicacionesFilaTabla(ByRef Row As dsAplicacion.DetalleAlbaranSalidaRow, ByRef FilaGrid As DataGridViewRow)
        If Me.Albaran.dtDetalleUbicaciones.Rows.Count > 0 Then
            ' Buscamos en la tabla de detalle de ubicaciones las ubicaciones de un artículo
            Dim DV As DataView = New DataView(Me.Albaran.dtDetalleUbicaciones, "NConcepto='" & Row.NConcepto & "'", "Indice", DataViewRowState.CurrentRows)
            If DV.Count > 0 Then
                ' Creamos una tabla temporal con los datos de la tabla de detalle de ubicaciones filtrando por el artículo a mostrar
                Dim DT As DataTable = DV.ToTable

                ' Dimensionamos la estructura de ubicaciones
                Dim Ubicaciones(DT.Rows.Count - 1) As clsAlbaranSalida.strUbicacionStock
                Dim I As Integer = 0
                ' Every entry repeats the line's article, size, colour and measure. Only the
                ' warehouse, aisle, row, height, quantity and lock fields come from each location
                ' row.
                For Each R As DataRow In DT.Rows
                    Ubicaciones(I).NArticulo = Row.NArticulo
                    Ubicaciones(I).Talla = Row.Talla
                    Ubicaciones(I).Color = Row.Color
                    Ubicaciones(I).NMedida = Row.NMedida
                    Ubicaciones(I).CantidadMedida = Row.CantidadMedida
                    Ubicaciones(I).NAlmacen = ModuloComun.ExtraeCampo(R("NAlmacen"), "", "dd/MM/yy")
                    Ubicaciones(I).NomAlmacen = ModuloComun.ExtraeCampo(R("NombreAlmacen"), "", "dd/MM/yy")
                    Ubicaciones(I).Pasillo = ModuloComun.ExtraeCampo(R("NPasillo"), 0, "dd/MM/yy")
                    Ubicaciones(I).Hilera = ModuloComun.ExtraeCampo(R("Hilera"), 0, "dd/MM/yy")
                    Ubicaciones(I).Altura = ModuloComun.ExtraeCampo(R("Altura"), 0, "dd/MM/yy")
                    Ubicaciones(I).Cantidad = ModuloComun.ExtraeCampo(R("Cantidad"), "", "dd/MM/yy")
                    Ubicaciones(I).Bloqueo = ModuloComun.ExtraeCampo(R("Bloqueo"), False, "dd/MM/yy")
                    I = I + 1
                Next
                ' The array in the cell Tag is the working copy of this line's locations. It goes
                ' back to the class table only through AsignarDatosUbicacionesTablaClase.
                FilaGrid.Cells(cUbicacionesStock.Name).Tag = Ubicaciones
            Else
                FilaGrid.Cells(cUbicacionesStock.Name).Tag = Nothing
            End If
        Else
            FilaGrid.Cells(cUbicacionesStock.Name).Tag = Nothing
        End If
        ' Validation runs in all three branches, so a line that loses its locations is checked
        ' again too.
        ValidarCantidadUbicacionesFila(FilaGrid.Index)
    End Sub

    ''' <summary>
    ''' Writes one line's location array back into Albaran.dtDetalleUbicaciones, using the grid
    ''' index as the concept number and the array position as the index. It only adds rows; nothing
    ''' already in the table is removed here.
    ''' </summary>
    Private Sub AsignarDatosUbicacionesTablaClase(ByVal Filagrid As DataGridViewRow)
        If Filagrid.Cells(cUbicacionesStock.Name).Tag IsNot Nothing Then
            Dim UbicacionesStock As clsAlbaranSalida.strUbicacionStock() = Filagrid.Cells(cUbicacionesStock.Name).Tag
            For I As Integer = 0 To UbicacionesStock.GetLength(0) - 1
                ' Entries with zero quantity are skipped, so the indices can have gaps. For
                ' example, quantities 2, 0, 5 add rows with index 0 and 2 only.
                If UbicacionesStock(I).Cantidad <> 0 Then
                    Me.Albaran.dtDetalleUbicaciones.AddDetalleUbicacionesRow(Filagrid.Index, I, UbicacionesStock(I).NAlmacen, UbicacionesStock(I).NomAlmacen, UbicacionesStock(I).Pasillo, UbicacionesStock(I).Hilera, UbicacionesStock(I).Altura, CDbl(UbicacionesStock(I).Cantidad), UbicacionesStock(I).Bloqueo)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Handling the event keeps the grid from showing its default error dialog. Setting Cancel
    ''' cancels the operation that raised the error.
    ''' </summary>
    Private Sub dgConceptos_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgConceptos.DataError
        e.Cancel = True
    End Sub

#End Region

    Private Sub cbMotivoDevolucionDefecto_SelectedIndexChanged(_sender As Object, _e As EventArgs) Handles cbMotivoDevolucionDefecto.SelectedIndexChanged
        ' Runs only when an item is really selected. NullValue changes only what empty reason
        ' cells display; their values stay empty until btnAsignarMotivoDevolucionDetalle_Click
        ' fills them.
        If Me.cbMotivoDevolucionDefecto.SelectedIndex >= 0 Then Me.cMotivoDevolucion.DefaultCellStyle.NullValue = Me.cbMotivoDevolucionDefecto.Text
    End Sub

    Private Sub ckDevolucion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckDevolucion.CheckedChanged
        ' Return mode shows the default-reason panel and the reason column, and tries to switch to
        ' the return series.
        If ckDevolucion.Checked Then
            PanelMotivoDevolucionDefecto.Visible = True
            Me.cMotivoDevolucion.Visible = True

            ' The series changes only for a new note or when dtPedidos is Nothing. VB's Or
            ' evaluates both conditions.
            If NAlbaranCargar = "" Or IsNothing(dtPedidos) Then Me.cbSerie.SelectedIndex = Me.cbSerie.FindStringExact(SerieDevolucion)

            ' FindStringExact returns -1 when the return series is not in the list. The user is
            ' warned, and the first series is chosen if any exist.
            If Me.cbSerie.SelectedIndex < 0 Then
                MsgBox("No se encuentra la serie de devoluciones en las series de albaranes.", MsgBoxStyle.Exclamation)
                If Me.cbSerie.Items.Count > 0 Then Me.cbSerie.SelectedIndex = 0
            End If
        Else
            PanelMotivoDevolucionDefecto.Visible = False
            Me.cMotivoDevolucion.Visible = False

            ' When return mode is turned off, the series comes back from the first character of
            ' the note being modified. For example, "B00012" gives "B". If that character is the
            ' return series, or is not found, the first series is used instead.
            If Me.cbSerie.Items.Count > 0 Then
                If Me.Albaran.NAlbaranModificando <> "" Then
                    If Mid(Me.Albaran.NAlbaranModificando, 1, 1) = SerieDevolucion Then
                        Me.cbSerie.SelectedIndex = 0
                    Else
                        Me.cbSerie.SelectedIndex = Me.cbSerie.FindStringExact(Mid(Me.Albaran.NAlbaranModificando, 1, 1))
                        If Me.cbSerie.SelectedIndex < 0 Then Me.cbSerie.SelectedIndex = 0
                    End If
                Else
                    Me.cbSerie.SelectedIndex = 0
                End If
            End If
        End If
    End Sub

    Private Sub dgConceptos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellContentClick

    End Sub

    Private Sub lbNFPago_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbNFPago.Click

    End Sub

    ''' <summary>
    ''' The column for the amount after the first discount shows only when both discounts are
    ''' checked and calculation mode 1 is chosen. If either discount is unchecked, the column's
    ''' visibility is left unchanged.
    ''' </summary>
    Private Sub cbTipoCalculoDescuentos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoCalculoDescuentos.SelectedIndexChanged
        If chDescuento.Checked And chDescuento2.Checked Then
            Select Case Me.cbTipoCalculoDescuentos.SelectedIndex
                Case 1
                    cImporteConDto1.Visible = True
                Case Else
                    cImporteConDto1.Visible = False
            End Select
        End If
        ' A new calculation mode changes every amount, so each real row gets its amount and
        ' commission again before the total. The grid's new-row placeholder is skipped.
        For Each R As DataGridViewRow In Me.dgConceptos.Rows
            If Not R.IsNewRow Then
                CalcularImporteFila(R.Index)
                ActualizarComisionFila(R.Index)
            End If
        Next
        CalcularTotal()
    End Sub

    Private Sub btnRiesgoCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRiesgoCliente.Click
        If Me.txtNCliente.Text <> "" Then
            clsCliente.MostrarRiesgoCliente(Me.txtNCliente.Text)
        End If
    End Sub

    ''' <summary>
    ''' The early payment discount changes the total first, and then the commission of every real
    ''' row is recalculated.
    ''' </summary>
    Private Sub txtDtoPPago_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDtoPPago.TextChanged
        FormatoTextBox(sender, 5)
        CalcularTotal()
        For Each R As DataGridViewRow In dgConceptos.Rows
            If Not R.IsNewRow Then
                ActualizarComisionFila(R.Index)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Copies the default return reason, both its key and its text, into every row whose Tag gives
    ''' a positive article number. Rows without one, such as the new-row placeholder, are left
    ''' alone.
    ''' </summary>
    Private Sub btnAsignarMotivoDevolucionDetalle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAsignarMotivoDevolucionDetalle.Click
        For Each R As DataGridViewRow In Me.dgConceptos.Rows
            If CInt(TextoNumerico(R.Tag)) > 0 Then
                R.Cells(cNMotivoDevolucion.Name).Value = Me.cbMotivoDevolucionDefecto.SelectedValue
                R.Cells(cMotivoDevolucion.Name).Value = Me.cbMotivoDevolucionDefecto.Text
            End If
        Next
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub cbDirecciones_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDirecciones.SelectedIndexChanged
        ' While BloqueoCalculos is set, the form is filling the combo itself, so the address is
        ' not reloaded.
        If Not BloqueoCalculos Then CargarDireccionEntregaCliente()
    End Sub

    ''' <summary>
    ''' Reads the delivery address chosen for the current customer and replaces all six address
    ''' fields with its values.
    ''' </summary>
    Private Sub CargarDireccionEntregaCliente()
        Dim DE As clsCliente.strDireccionEntrega = clsCliente.CargarDireccionEntregaCliente(Me.txtNCliente.Text, Me.cbDirecciones.SelectedValue)
        Me.txtDireccion.Text = DE.Direccion
        Me.txtCodPostal.Text = DE.CPostal
        Me.txtPoblacion.Text = DE.Poblacion
        Me.txtProvincia.Text = DE.Provincia
        Me.txtPais.Text = DE.Pais
        Me.txtObservacionesEnvio.Text = DE.ObservacionesEnvio
    End Sub

    Private Sub btnBuscarRepresentante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante.Click
        Dim Dlg As New dlgBuscador
        Dlg.Owner = Me
        Dlg.TipoBuscador = dlgBuscador.Buscadores.Representantes
        Dlg.ShowDialog()
        ' An empty code means the search dialog closed with no choice, so the current
        ' representative stays.
        If Dlg.Codigo <> "" Then
            Me.cbRepresentante.SelectedValue = Dlg.Codigo
        End If
    End Sub

    Private Sub txtEntidadCuenta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEntidadCuenta.TextChanged
        ' Each of the four account parts recomputes the IBAN label on every keystroke.
        FormatoTextBox(sender, 1)
        CalcularIBANCuenta()
    End Sub

    Private Sub txtCuentaCuenta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCuentaCuenta.TextChanged
        FormatoTextBox(sender, 1)
        CalcularIBANCuenta()
    End Sub

    Private Sub txtDCCuenta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDCCuenta.TextChanged
        FormatoTextBox(sender, 1)
        CalcularIBANCuenta()
    End Sub

    Private Sub txtOficinaCuenta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOficinaCuenta.TextChanged
        FormatoTextBox(sender, 1)
        CalcularIBANCuenta()
    End Sub

    Private Sub CalcularIBANCuenta()
        ' The IBAN is shown only when CalcularCuentaCorrecta accepts the four parts; otherwise the
        ' label is cleared, so an account that is still being typed shows no IBAN.
        If CalcularCuentaCorrecta(Me.txtEntidadCuenta.Text, Me.txtOficinaCuenta.Text, Me.txtDCCuenta.Text, Me.txtCuentaCuenta.Text) Then
            Me.lbIBANCuenta.Text = CalculoIBAN(Me.txtEntidadCuenta.Text, Me.txtOficinaCuenta.Text, Me.txtDCCuenta.Text, Me.txtCuentaCuenta.Text)
        Else
            Me.lbIBANCuenta.Text = ""
        End If
    End Sub

    Private Sub CargarComboCuentasBancarias(ByVal NCliente As String)
        Dim TablaOrigen As DataTable = clsCliente.CargarTablaCuentasBancariasCliente(NCliente)
        ' A blank row is inserted at position 0 so the combo can also mean "no account"; its value
        ' "" is later passed to CargarCuentaBancariaCliente.
        Dim tmpRow As DataRow = TablaOrigen.NewRow
        tmpRow.Item("NCuenta") = ""
        tmpRow.Item("Nombre") = ""
        TablaOrigen.Rows.InsertAt(tmpRow, 0)
        Me.cbCuentas.DataSource = TablaOrigen
        Me.cbCuentas.DisplayMember = "Nombre"
        Me.cbCuentas.ValueMember = "NCuenta"
        ' The first real account is chosen when one exists. For example, a customer with two
        ' accounts gives three items, and index 1 is selected; a customer with none stays on the
        ' blank entry.
        If Me.cbCuentas.Items.Count > 1 Then
            Me.cbCuentas.SelectedIndex = 1
        Else
            Me.cbCuentas.SelectedIndex = 0
        End If
        ' Called directly because cbCuentas_SelectedIndexChanged exits while BloqueoCalculos is
        ' set.
        CargarCuentaBancaria()
    End Sub

    Private Sub cbCuentas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCuentas.SelectedIndexChanged
        If BloqueoCalculos Then Exit Sub
        CargarCuentaBancaria()
    End Sub

    ''' <summary>
    ''' Fills the four account fields from the selected account of the current customer. Each
    ''' field's TextChanged handler also recomputes the IBAN, and the last call here leaves the
    ''' label matching all four values.
    ''' </summary>
    Private Sub CargarCuentaBancaria()
        Dim CB As clsCliente.strCuentaBancaria = clsCliente.CargarCuentaBancariaCliente(Me.txtNCliente.Text, ExtraeCampo(Me.cbCuentas.SelectedValue, "", "dd/MM/yy"))
        Me.txtEntidadCuenta.Text = CB.Entidad
        Me.txtOficinaCuenta.Text = CB.Oficina
        Me.txtDCCuenta.Text = CB.DC
        Me.txtCuentaCuenta.Text = CB.Cuenta
        CalcularIBANCuenta()
    End Sub

#Region "Menú contextual"

    ''' <summary>
    ''' Acts only when the first selected cell is in the price column. It copies that row's tariff
    ''' price ("0" when the cell is empty) into the price and then runs the usual recalculation
    ''' chain.
    ''' </summary>
    Private Sub miCargarPrecioOriginalTarifa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCargarPrecioOriginalTarifa.Click
        If Me.dgConceptos.SelectedCells.Count > 0 Then
            Dim NColumna As Integer = Me.dgConceptos.SelectedCells(0).ColumnIndex
            Select Case NColumna
                Case Me.cPrecio.Index
                    Dim Indice As Integer = Me.dgConceptos.SelectedCells(0).RowIndex
                    Me.dgConceptos.Rows(Indice).Cells(cPrecio.Name).Value = ExtraeCampo(Me.dgConceptos.Rows(Indice).Cells(cPrecioTarifa.Name).Value, "0", "dd/MM/yy")
                    CalcularImporteFila(Indice)
                    ActualizarComisionFila(Indice)
                    ValidarDatosFila(Indice)
                    CalcularTotal()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Same as the original-price item, but it copies the tariff offer price into the price.
    ''' </summary>
    Private Sub miCargarPrecioOfertaTarifa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCargarPrecioOfertaTarifa.Click
        If Me.dgConceptos.SelectedCells.Count > 0 Then
            Dim NColumna As Integer = Me.dgConceptos.SelectedCells(0).ColumnIndex
            Select Case NColumna
                Case Me.cPrecio.Index
                    Dim Indice As Integer = Me.dgConceptos.SelectedCells(0).RowIndex
                    Me.dgConceptos.Rows(Indice).Cells(cPrecio.Name).Value = ExtraeCampo(Me.dgConceptos.Rows(Indice).Cells(cPrecioOfertaTarifa.Name).Value, "0", "dd/MM/yy")
                    CalcularImporteFila(Indice)
                    ActualizarComisionFila(Indice)
                    ValidarDatosFila(Indice)
                    CalcularTotal()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The menu opens only while editing, with a cell in the price column selected, and only when
    ''' at least one item would change the price; every other case cancels it.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        If Editando Then
            If Me.dgConceptos.SelectedCells.Count > 0 Then
                Dim NColumna As Integer = Me.dgConceptos.SelectedCells(0).ColumnIndex
                Select Case NColumna
                    Case Me.cPrecio.Index
                        Dim Indice As Integer = Me.dgConceptos.SelectedCells(0).RowIndex
                        Dim PrecioFinal As Decimal = TextoNumerico(ExtraeCampo(Me.dgConceptos.Rows(Indice).Cells(cPrecio.Name).Value, "0", "dd/MM/yy"))
                        Dim Precio As Decimal = TextoNumerico(ExtraeCampo(Me.dgConceptos.Rows(Indice).Cells(cPrecioTarifa.Name).Value, "0", "dd/MM/yy"))
                        Dim PrecioOferta As Decimal = TextoNumerico(ExtraeCampo(Me.dgConceptos.Rows(Indice).Cells(cPrecioOfertaTarifa.Name).Value, "0", "dd/MM/yy"))
                        Dim OfertaActiva As Boolean = ExtraeCampo(Me.dgConceptos.Rows(Indice).Cells(cOfertaActivaTarifa.Name).Value, False, "dd/MM/yy")
                        ' Offer example: price 10, offer 9 and active gives an enabled offer item.
                        ' An inactive offer, or one already equal to the price, disables it.
                        If OfertaActiva And (PrecioOferta <> PrecioFinal) Then
                            Me.miCargarPrecioOfertaTarifa.Enabled = True
                        Else
                            Me.miCargarPrecioOfertaTarifa.Enabled = False
                        End If
                        ' A tariff price of 0 counts as no tariff. For example, price 10 and
                        ' tariff 12 enables the item, and tariff 0 disables it.
                        If (Precio <> PrecioFinal) And (Precio <> 0) Then
                            Me.miCargarPrecioOriginalTarifa.Enabled = True
                        Else
                            Me.miCargarPrecioOriginalTarifa.Enabled = False
                        End If
                        If (Not (Me.miCargarPrecioOfertaTarifa.Enabled Or Me.miCargarPrecioOriginalTarifa.Enabled)) Then e.Cancel = True
                    Case Else
                        e.Cancel = True
                End Select
            Else
                e.Cancel = True
            End If
        Else
            e.Cancel = True
        End If
    End Sub

#End Region

#Region "Historial"

    ''' <summary>
    ''' On each tick, the panel shows while the progress string is not empty. Then the history is
    ''' reloaded from the class and the grid is rebuilt from scratch.
    ''' </summary>
    Private Sub TimerHistorial_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerHistorial.Tick
        If ProgresoActualizacionEnvioCorreoAlbaran <> "" Then
            Me.pEnviando.Visible = True
            Me.lbEnviando.Text = ProgresoActualizacionEnvioCorreoAlbaran
        Else
            Me.pEnviando.Visible = False
            Me.lbEnviando.Text = ""
        End If

        Me.Albaran.RecargarHistorial()
        Me.dgHistorial.Rows.Clear()
        For Each R As dsAplicacion.HistorialEnvioRow In Me.Albaran.dtHistorialEnvios
            ' Each history row shows its date as dd/MM/yy HH:mm, followed by its customer and
            ' representative values.
            dgHistorial.Rows.Add(Format(R.Fecha, "dd/MM/yy HH:mm"), R.ACliente, R.ARepresentante)
        Next
    End Sub

    Private Sub btnReenviar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReenviar.Click
        ' Resending happens only when at least one copy, to the customer or to the representative,
        ' is enabled. The three delivery flags are copied from the radio buttons before
        ' EnviarCopias so it uses the method chosen on screen.
        If Me.Albaran.EnviarCopiaCliente Or Me.Albaran.EnviarCopiaRepresentante Then
            ' Cargamos el tipo de envío
            Me.Albaran.PorCorreo = Me.rbEnvioCorreoPostal.Checked
            Me.Albaran.PorEmail = Me.rbEnvioEMail.Checked
            Me.Albaran.PorFax = Me.rbEnvioFax.Checked
            Me.Albaran.EnviarCopias()
        End If
    End Sub

#End Region

End Class
