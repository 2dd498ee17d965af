' Drives the concept grid of the order dialog. Clicks open the taxes dialog or the pending-orders
' quantities dialog for the row's article. Ending a cell edit looks the article up by whichever
' identifier column was typed in, refills the row, and recomputes the row amount, commission,
' stock checks and the document total. The row's article number is read from the grid row's Tag,
' and the taxes chosen for a row are kept as a DataTable in the Tag of that row's taxes cell. The
' text-formatting handlers are detached from EditingControlTexto each time an edit ends.
Imports Crystal_Reports_gestioncomercial
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Web.Mail
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class dlgPedido
    Inherits System.Windows.Forms.Form

#Region "Control de edición"
    ''' <summary>
    ''' Text box editing control that may carry one of the two TextChanged formatting handlers
    ''' below; CellEndEdit detaches both from it once it is set.
    ''' </summary>
    Private EditingControlTexto As DataGridViewTextBoxEditingControl
#End Region
    ''' <summary>
    ''' Reacts only to data rows (RowIndex -1 is the header) and, of those clicks, acts only on the
    ''' taxes column.
    ''' </summary>
    Private Sub dgConceptos_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellClick
        If e.RowIndex >= 0 Then
            Dim NArticulo As String = dgConceptos.Rows(e.RowIndex).Tag
            Dim Talla As String = dgConceptos.Rows(e.RowIndex).Cells(cTalla.Name).Value
            Dim Color As String = dgConceptos.Rows(e.RowIndex).Cells(cColor.Name).Value
            Dim Medida As String = dgConceptos.Rows(e.RowIndex).Cells(CMedida.Name).Value

            Dim Articulo As New clsDatosArticulo
            Articulo.CargarDatosDesdeColumna(NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, Talla, Color, Medida, "", "", "", "", False, "", "")
            If e.ColumnIndex = dgConceptos.Columns(cTasas.Name).Index Then
                ' The taxes dialog opens only while the document is being edited; otherwise the
                ' user just gets an information message.
                If Editando Then
                    Dim f As New dlgTasasFactura
                    f.Owner = Me
                    ' A row that already has taxes passes its stored table in, so the dialog
                    ' starts from the previous choice.
                    If dgConceptos.Rows(e.RowIndex).Cells(cTasas.Name).Tag IsNot Nothing Then
                        Dim d As DataTable = dgConceptos.Rows(e.RowIndex).Cells(cTasas.Name).Tag
                        f.tasas = d
                    End If
                    f.tipoDocumento = 1
                    ' The document code is the series followed by the number, e.g. series "A" and
                    ' number "123" give "A123".
                    f.codigo = cbSerie.Text & lbCodigo.Text
                    f.NArticulo = NArticulo
                    f.Referencia = dgConceptos.Rows(e.RowIndex).Cells(cReferencia.Name).Value
                    f.Nombre = dgConceptos.Rows(e.RowIndex).Cells(cArticulo.Name).Value
                    f.ShowDialog()
                    ' On acceptance the row's tax table is rebuilt from scratch from the dialog
                    ' rows and replaces the Tag entirely, so removed taxes disappear too.
                    If f.ok Then
                        Dim Tablas As New dsAplicacion.TasasDocumentosDataTable
                        For Each fila As DataGridViewRow In f.dgConceptos.Rows
                            ' Lines with a zero price are dropped, as are empty price cells,
                            ' because CDbl(Nothing) is 0. E.g. prices 0 and 2.5 keep only the 2.5
                            ' line.
                            If Not CDbl(fila.Cells(f.cPrecio.Name).Value) = 0.0 Then
                                ' The grid row index is stored with each tax so the entry stays
                                ' tied to this concept line.
                                Tablas.AddTasasDocumentosRow(NArticulo, fila.Cells(f.cNombre.Name).Tag, fila.Cells(f.cNombre.Name).Value, fila.Cells(f.cPrecio.Name).Value, e.RowIndex)
                            End If
                        Next
                        dgConceptos.Rows(e.RowIndex).Cells(cTasas.Name).Tag = Tablas
                    End If
                    ' Amount, commission and total are recomputed even when the dialog was
                    ' cancelled.
                    CalcularImporteFila(e.RowIndex, Pedido.VisualizarDivisaEmpresa)
                    ActualizarComisionFila(e.RowIndex)
                    CalcularTotal()
                Else
                    MsgBox("La ventana de tasas solo es accesible si se está creando o modificando un albarán.", MsgBoxStyle.Information)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Handles the button-style column that shows how much of the row's article, size and colour is
    ''' in orders; header row and row-header clicks are ignored.
    ''' </summary>
    Private Sub dgConceptos_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellContentClick
        If e.ColumnIndex >= 0 And e.RowIndex >= 0 Then
            Select Case dgConceptos.Columns(e.ColumnIndex).Name
                Case cVerCantidadesPedidos.Name
                    ' The grid row is copied into a typed detail row so the article number, size
                    ' and colour can be read as typed values.
                    Dim DatosFila As dsAplicacion.DetallePedidoSalidaRow = AsignarDatosTablaFila(dgConceptos.Rows(e.RowIndex))
                    ' A line with no article, e.g. free text, has no article number above 0 and
                    ' only gets a message.
                    If DatosFila.NArticulo > 0 Then
                        Dim Cantidades As New dlgCantidadArticuloPedidos
                        Cantidades.Owner = Me
                        Cantidades.NArticulo = DatosFila.NArticulo
                        Cantidades.Talla = DatosFila.Talla
                        Cantidades.Color = DatosFila.Color
                        Cantidades.ShowDialog()
                    Else
                        MsgBox("Esta línea no contiene un artículo.", MsgBoxStyle.Information)
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Both handlers hand the edited text box to FormatoTextBox and differ only in the second
    ''' argument they pass.
    ''' </summary>
    Public Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 6)
    End Sub
    Public Sub editingControlCar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub dgConceptos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellEndEdit
        ' The helper receives this handler's own address; when it returns True, the rest of the
        ' handler is skipped for this event.
        If RepetirFinEdicionFilaNueva(sender, dgConceptos, e, AddressOf dgConceptos_CellEndEdit) Then Exit Sub

        ' Both handlers are removed because either may be attached; removing one that is not
        ' attached does nothing.
        If Not EditingControlTexto Is Nothing Then
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
        End If

        Dim Articulo As New clsDatosArticulo
        ' The edited column decides which article field is searched and how. After a successful
        ' lookup AsignarDatosFilaConceptos fills the row, and it is told which column started it.
        Select Case dgConceptos.Columns(e.ColumnIndex).Name
            Case cReferencia.Name
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' Reference and name use a "starts with" search. The tariff goes into one of
                    ' two argument slots depending on FuncionamientoGruposTarifas, and the other
                    ' slot gets "".
                    Articulo.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.EmpiezaPor, "", "", "", "", txtNCliente.Text, "", IIf(Not Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), False, IIf(Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), "")
                    ' The row is refilled only when an article was found (number above 0);
                    ' otherwise the typed text stays as entered.
                    If Articulo.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, Articulo, "", cReferencia.Name)
                Else
                    ' Clearing the reference empties the row's article number. Clearing any other
                    ' identifier column leaves the link in place.
                    dgConceptos.Rows(e.RowIndex).Tag = ""
                End If
            Case cArticulo.Name
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    Articulo.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.Nombre, clsDatosArticulo.TiposBusquedas.EmpiezaPor, "", "", "", "", txtNCliente.Text, "", IIf(Not Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), False, IIf(Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), "")
                    If Articulo.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, Articulo, "", cArticulo.Name)
                End If
            ' Barcode, customer and supplier identifiers use an exact but case-insensitive match.
            Case cCodBarras.Name
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    Articulo.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarras, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", txtNCliente.Text, "", IIf(Not Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), False, IIf(Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), "")
                    If Articulo.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, Articulo, "", cCodBarras.Name)
                End If
            Case cCodBarras2.Name
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    Articulo.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarras2, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", txtNCliente.Text, "", IIf(Not Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), False, IIf(Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), "")
                    If Articulo.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, Articulo, "", cCodBarras2.Name)
                End If
            Case cReferenciaCliente.Name
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    Articulo.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.ReferenciaCliente, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", txtNCliente.Text, "", IIf(Not Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), False, IIf(Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), "")
                    If Articulo.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, Articulo, "", cReferenciaCliente.Name)
                End If
            Case cCodBarrasCliente.Name
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    Articulo.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarrasCliente, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", txtNCliente.Text, "", IIf(Not Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), False, IIf(Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), "")
                    If Articulo.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, Articulo, "", cCodBarrasCliente.Name)
                End If
            Case cReferenciaProveedor.Name
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    Articulo.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.ReferenciaProveedor, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", txtNCliente.Text, "", IIf(Not Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), False, IIf(Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), "")
                    If Articulo.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, Articulo, "", cReferenciaProveedor.Name)
                End If
            Case cCodBarrasProveedor.Name
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    Articulo.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.CodBarrasProveedor, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, "", "", "", "", txtNCliente.Text, "", IIf(Not Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), False, IIf(Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), "")
                    If Articulo.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, Articulo, "", cCodBarrasProveedor.Name)
                End If
            ' Variant columns search by the article number already in the row's Tag, combined with
            ' the other variant values now in the row. Editing the size keeps the current colour,
            ' and editing the colour keeps the current size.
            Case cTalla.Name
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    Articulo.CargarDatosDesdeColumna(dgConceptos.Rows(e.RowIndex).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, dgConceptos.Item(cColor.Name, e.RowIndex).Value, "", "", txtNCliente.Text, "", IIf(Not Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), False, IIf(Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), "")
                    If Articulo.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, Articulo, "", cTalla.Name)
                End If
            Case cColor.Name
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    Articulo.CargarDatosDesdeColumna(dgConceptos.Rows(e.RowIndex).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos.Item(cTalla.Name, e.RowIndex).Value, dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, "", "", txtNCliente.Text, "", IIf(Not Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), False, IIf(Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), "")
                    If Articulo.NArticulo > 0 Then AsignarDatosFilaConceptos(e.RowIndex, Articulo, "", cColor.Name)
                End If
            Case CMedida.Name
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' A measure edit passes size, colour and measure, and it is the only lookup
                    ' here that also re-checks available stock.
                    Articulo.CargarDatosDesdeColumna(dgConceptos.Rows(e.RowIndex).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos.Item(cTalla.Name, e.RowIndex).Value, dgConceptos.Item(cColor.Name, e.RowIndex).Value, dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, "", txtNCliente.Text, "", IIf(Not Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), False, IIf(Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), "")
                    If Articulo.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, Articulo, "", CMedida.Name)
                        ComprobarStockDisponibleFila(e.RowIndex, True)
                    End If
                End If
            Case cValCom.Name
                ' Editing the commission value recalculates the commission percentage for the row.
                CalcularPorcentajeComisionFila(e.RowIndex)
            Case cTipoIva.Name
                ' The VAT type text is translated into its number. An empty cell falls back to the
                ' column's NullValue, so the hidden number never stays blank.
                dgConceptos.Rows(e.RowIndex).Cells(cNTipoIva.Name).Value = clsAlbaranSalida.NumeroTipoIva(IIf(dgConceptos.Item(cTipoIva.Name, e.RowIndex).Value Is Nothing, cTipoIva.DefaultCellStyle.NullValue, dgConceptos.Item(cTipoIva.Name, e.RowIndex).Value))
            Case cMotivoDevolucion.Name
                ' The return reason is translated into its number by looking it up by name, with
                ' the same NullValue fallback as the VAT type.
                dgConceptos.Rows(e.RowIndex).Cells(cNMotivoDevolucion.Name).Value = New clsMotivoDevolucion(IIf(dgConceptos.Item(cMotivoDevolucion.Name, e.RowIndex).Value Is Nothing, cMotivoDevolucion.DefaultCellStyle.NullValue, dgConceptos.Item(cMotivoDevolucion.Name, e.RowIndex).Value), clsMotivoDevolucion.ColumnasDatos.Nombre).NMotivo
            ' Discount changes alter the amount, and with it the commission.
            Case cDto.Name, cDto2.Name
                CalcularImporteFila(e.RowIndex, Pedido.VisualizarDivisaEmpresa)
                ActualizarComisionFila(e.RowIndex)
            Case cPrecio.Name, cPrecioDivisa.Name
                ' Minimum prices are checked before the amount is recalculated, so the amount uses
                ' the price as it stands after the check.
                ComprobarPreciosMinimos(e.RowIndex)
                CalcularImporteFila(e.RowIndex, Pedido.VisualizarDivisaEmpresa)
                ActualizarComisionFila(e.RowIndex)
            ' A quantity change recomputes the amount and then re-checks stock with the new
            ' figures.
            Case cCantidad.Name, cCantidadReservada.Name
                CalcularImporteFila(e.RowIndex, Pedido.VisualizarDivisaEmpresa)
                ComprobarStockDisponibleFila(e.RowIndex, True)
            ' Any other column still recalculates the row amount so derived cells stay consistent.
            Case Else
                CalcularImporteFila(e.RowIndex, Pedido.VisualizarDivisaEmpresa)
        End Select

        ' After every edit, a row with no return reason gets the default reason, both text and
        ' number, taken from the default combo.
        If dgConceptos.Rows(e.RowIndex).Cells(cMotivoDevolucion.Name).Value Is Nothing Or dgConceptos.Rows(e.RowIndex).Cells(cMotivoDevolucion.Name).Value = "" Then
            dgConceptos.Rows(e.RowIndex).Cells(cMotivoDevolucion.Name).Value = cbMotivoDevolucionDefecto.Text
            dgConceptos.Rows(e.RowIndex).Cells(cNMotivoDevolucion.Name).Value = cbMotivoDevolucionDefecto.SelectedValue
        End If
        ' Validation runs on the fully updated row, and the document total is recalculated last so
        ' it includes every change above.
        ValidarDatosFila(e.RowIndex)
        CalcularTotal()
    End Sub

End Class
