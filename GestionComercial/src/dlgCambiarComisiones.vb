''' <summary>
''' Dialog that loads one invoice's detail lines into a grid so the commission of each line can be
''' changed, then saves them through the invoice object. The caller sets NFacturaCargar and
''' noModificar before the form loads, because Load reads both. Editing a percentage or a value
''' recalculates the other field in the bound data row, and the shared total label is refreshed
''' after every change. Button1 applies one percentage to all rows. Accept saves, and Cancel closes
''' without saving.
''' </summary>
Public Class dlgCambiarComisiones
    Public NFacturaCargar As String
    Dim Factura As clsFacturaSalida
    Private EditingControlNum As DataGridViewTextBoxEditingControl
    Public noModificar As Boolean
    Public modificado As Boolean

    Private Sub dlgCambiarComisiones_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        If moduloSinTallaColor Then
            Me.Tabla.Columns(Me.cTalla.Name).Visible = False
            Me.Tabla.Columns(Me.cColor.Name).Visible = False
        End If
        Factura = New clsFacturaSalida(NFacturaCargar, False)

        ' In read-only mode both commission columns are locked and the bulk-apply button is
        ' disabled.
        If noModificar = True Then
            Me.Tabla.Columns(Me.cPorcentajeComision.Name).ReadOnly = True
            Me.Tabla.Columns(Me.cValorComision.Name).ReadOnly = True
            Me.Button1.Enabled = False
        End If


        Me.Tabla.Columns(Me.cDto.Name).Visible = Factura.Descuento
        Me.Tabla.Columns(Me.cDto2.Name).Visible = Factura.Descuento2
        Me.Tabla.Columns(Me.cPrecio.Name).DefaultCellStyle.Format = Aplicacion.Decimales.DecimVenta
        Me.Tabla.Columns(Me.cImporte.Name).DefaultCellStyle.Format = Aplicacion.Decimales.DecimVenta
        Me.Tabla.Columns(Me.cPorcentajeComision.Name).DefaultCellStyle.Format = Aplicacion.Decimales.DecimVenta
        Me.Tabla.Columns(Me.cValorComision.Name).DefaultCellStyle.Format = Aplicacion.Decimales.DecimVenta

        ' The grid is bound directly to the invoice's detail table, so cell edits change those
        ' rows and GuardarComisiones later saves them.
        Me.Tabla.AutoGenerateColumns = False
        Me.Tabla.DataSource = Factura.dtDetalleFactura

        CalcularTotal()
    End Sub

    Private Sub Tabla_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellContentClick

    End Sub

    Private Sub Tabla_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellEndEdit
        ' The grid reuses its editing control, so the handler added in EditingControlShowing is
        ' removed here. Otherwise each edit would add one more TextChanged handler.
        If Not EditingControlNum Is Nothing Then RemoveHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
        ' Editing ValorComision recalculates the percentage. Editing any other column recalculates
        ' the value from the percentage.
        Select Case Tabla.Columns(e.ColumnIndex).Name
            Case cValorComision.Name
                CalcularPorcentajeComisionFila(e.RowIndex)
            Case Else
                CalcularValorComisionFila(e.RowIndex)
        End Select
        CalcularTotal()

    End Sub

    Private Sub Tabla_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles Tabla.EditingControlShowing
        If Tabla.SelectedCells.Count > 0 Then ' si hay alguna fila seleccionada
            ' Only the columns at fixed positions 0, 6, 7, 8, 10 and 11 get the numeric formatting
            ' handler. Reordering the designer columns changes which columns are affected.
            If Tabla.SelectedCells.Item(0).ColumnIndex = 0 Or Tabla.SelectedCells.Item(0).ColumnIndex = 6 Or Tabla.SelectedCells.Item(0).ColumnIndex = 7 Or Tabla.SelectedCells.Item(0).ColumnIndex = 8 Or Tabla.SelectedCells.Item(0).ColumnIndex = 10 Or Tabla.SelectedCells.Item(0).ColumnIndex = 11 Then
                EditingControlNum = CType(e.Control, DataGridViewTextBoxEditingControl)
                AddHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged

            End If
        End If
    End Sub

    Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ModuloComun.FormatoTextBox(sender, 6)
    End Sub

    Sub editingControlCar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ModuloComun.FormatoTextBox(sender, 55)
    End Sub


    Private Sub CalcularValorComisionFila(ByVal Fila As Integer)
        ' DataBoundItem is a DataRowView, so its Row is the typed detail row. The shared
        ' calculation also receives the invoice's DescuentoProntoPago.
        Dim rowFila As dsAplicacion.DetalleFacturaSalidaRow = Tabla.Rows(Fila).DataBoundItem.Row
        clsFacturaSalida.CalcularValorComisionFila(rowFila, Factura.DescuentoProntoPago)
    End Sub
    Private Sub CalcularPorcentajeComisionFila(ByVal Fila As Integer)
        Dim rowFila As dsAplicacion.DetalleFacturaSalidaRow = Tabla.Rows(Fila).DataBoundItem.Row
        clsFacturaSalida.CalcularPorcentajeComisionFila(rowFila, Factura.DescuentoProntoPago)
    End Sub

    Private Sub CalcularTotal()
        ' The result of Compute goes through ExtraeCampo with 0 before it is shown with two
        ' decimals. Compute returns DBNull when no row has a value.
        Me.lbTotal.Text = Format(ModuloComun.ExtraeCampo(Factura.dtDetalleFactura.Compute("SUM(ValorComision)", ""), 0, "dd/MM/yy"), "0.00")
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' EndEdit commits the cell still being edited, so its value and the CellEndEdit
        ' recalculation reach the table before saving.
        Me.Tabla.EndEdit()
        Dim Msg As String = ""
        If Factura.GuardarComisiones(Msg) = True Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            MsgBox(Msg, MsgBoxStyle.Exclamation)
        End If

    End Sub

    Private Sub txtNuevaComision_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNuevaComision.TextChanged
        ModuloComun.FormatoTextBox(Me.txtNuevaComision, 5)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Each row receives the typed percentage and then has its value recalculated. Empty text
        ' changes nothing, but the grid is still refreshed and the total recomputed.
        If txtNuevaComision.Text <> "" Then
            For Each fila As DataGridViewRow In Tabla.Rows
                fila.Cells(cPorcentajeComision.Index).Value = txtNuevaComision.Text
                CalcularValorComisionFila(fila.Index)
            Next
        End If
        ' Refresh redraws the cells whose bound rows were updated in code.
        Me.Tabla.Refresh()
        CalcularTotal()
    End Sub
End Class
