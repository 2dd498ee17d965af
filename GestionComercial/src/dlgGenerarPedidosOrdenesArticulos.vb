' Lets the user turn a caller-supplied table of article needs into supplier purchase orders
' ("Pedido") and production orders ("Orden"), row by row. Load binds the grid to
' dtArticulosNecesidades, and the grid handlers, the supplier button and the grouping menu items
' write straight into those bound rows. btnAceptar then reads the same table: it saves purchase
' orders grouped by supplier and target order number, then production orders grouped by
' NGrupoOrdenes, and lists the generated numbers. EditingControlTexto is shared between
' EditingControlShowing and CellEndEdit so that the text handlers attached for one edit are
' detached when it ends.
Imports System.Data.SqlClient
Imports GestionComercial.clsConstantes

Public Class dlgGenerarPedidosOrdenesArticulos
    ''' <summary>
    ''' Must be set before the dialog is shown, because Load binds the grid to it. Every handler
    ''' edits its rows through DataBoundItem.Row, so all changes land in the caller's table.
    ''' </summary>
    Public dtArticulosNecesidades As dsAplicacion.ArticulosNecesidadesDataTable
    Public OrigenPedidos As Boolean = False

    ''' <summary>
    ''' Holds the text editor of the cell being edited, so that CellEndEdit can detach the
    ''' TextChanged handler added in EditingControlShowing. The grid reuses editing controls, so
    ''' handlers would pile up without that removal.
    ''' </summary>
    Private EditingControlTexto As DataGridViewTextBoxEditingControl

    Private Sub dlgGenerarPedidosOrdenesArticulos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ConfiguracionVersionModulos()
        CargarComboProveedores()

        ' Only the designer columns are shown, each bound through its DataPropertyName.
        Me.dgConceptos.AutoGenerateColumns = False
        Me.dgConceptos.DataSource = Me.dtArticulosNecesidades

        'Mostramos el color del stock del artículo
        If ModuloComun.Aplicacion.CargarStockDisponibleAlbaranarPedidos And ModuloComun.Aplicacion.ControlarPrioridadPedidos And Not ModuloComun.moduloProduccion Then
            Dim dr As DataGridViewRow
            For Each dr In Me.dgConceptos.Rows
                ' A ColorCantidad of 0 means no colour, and the cell keeps its default background.
                ' Otherwise the stored integer is read as an ARGB value.
                If dr.DataBoundItem.Row("ColorCantidad") <> 0 Then dr.Cells(Me.cCantidad.Name).Style.BackColor = Color.FromArgb(dr.DataBoundItem.Row("ColorCantidad"))
                dr.Cells(Me.cReferencia.Name).ToolTipText = dr.DataBoundItem.Row("InformacionDisponibilidad")
                dr.Cells(Me.cArticulo.Name).ToolTipText = dr.DataBoundItem.Row("InformacionDisponibilidad")
            Next dr
        End If

    End Sub

    ''' <summary>
    ''' Fills the grid's supplier combo column and the cbProveedores selector from one table sorted
    ''' by name. The typed Iva table is only used as a container for the Nombre and nProveedor
    ''' columns.
    ''' </summary>
    Private Sub CargarComboProveedores()
        Dim dt As New dsAplicacion.IvaDataTable
        ConsultaSQL("SELECT Nombre,nProveedor FROM Proveedores ORDER BY Nombre", dt, -1)

        Me.cProveedor.DataSource = dt
        Me.cProveedor.DisplayMember = "Nombre"
        Me.cProveedor.ValueMember = "nProveedor"

        Me.cbProveedores.DataSource = dt
        Me.cbProveedores.DisplayMember = "Nombre"
        Me.cbProveedores.ValueMember = "nProveedor"

        If Me.cProveedor.Items.Count > 0 Then Me.cProveedor.DefaultCellStyle.NullValue = ExtraeCampo(Me.cProveedor.Items(0), "", "dd/MM/yy")
        ' Preselecting the first supplier gives Button1 a SelectedValue to apply from the start.
        If Me.cbProveedores.Items.Count > 0 Then Me.cbProveedores.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Only acts on "Pedido" rows. It picks the first pending, non-archived purchase order of the
    ''' row's supplier, or marks the row with an empty NPedidoOrden, which btnAceptar treats as
    ''' "create a new order".
    ''' </summary>
    Private Sub AsignarPedidoDefecto(ByVal fila As System.Windows.Forms.DataGridViewRow)
        Dim DS As New DataSet

        If fila.DataBoundItem.Row("TipoDocumento") = "Pedido" Then
            ' Doubling single quotes lets the supplier number sit inside the SQL literal, and
            ' appending "" turns a null supplier into an empty string.
            ConsultaSQL("Select NPedido from PedidosEntrada where nProveedor='" & Replace(fila.DataBoundItem.Row("NProveedor") & "", "'", "''") & "'and Estado='PENDIENTE' and ISNULL(archivado,'0')='0'", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                fila.DataBoundItem.Row("PedidoOrden") = "Ped. " & ExtraeCampo(DS.Tables(0).Rows(0)("NPedido"), "", "dd/MM/yy")
                fila.DataBoundItem.Row("NPedidoOrden") = ExtraeCampo(DS.Tables(0).Rows(0)("NPedido"), "", "dd/MM/yy")
            Else
                fila.DataBoundItem.Row("PedidoOrden") = "N. Pedido"
                fila.DataBoundItem.Row("NPedidoOrden") = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the cNuevoPedidoOrden column reacts. The selection dialog receives the row's supplier,
    ''' its current order number, the row itself and a radio button matching TipoDocumento. On OK,
    ''' the chosen number is written back and the units of measure are reset from the article
    ''' defaults.
    ''' </summary>
    Private Sub dgConceptos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellContentClick
        Dim dlgSeleccionarPedidoOrden As dlgSeleccionarTipoDocumentoGenerar
        Dim DatosArticulo As clsDatosArticulo

        ' Header clicks arrive with index -1 and are ignored.
        If e.ColumnIndex >= 0 And e.RowIndex >= 0 Then
            Select Case Me.dgConceptos.Columns(e.ColumnIndex).Name
                Case Me.cNuevoPedidoOrden.Name
                    dlgSeleccionarPedidoOrden = New dlgSeleccionarTipoDocumentoGenerar
                    dlgSeleccionarPedidoOrden.Owner = Me
                    dlgSeleccionarPedidoOrden.NProveedor = dgConceptos.Rows(e.RowIndex).DataBoundItem.Row("NProveedor")
                    dlgSeleccionarPedidoOrden.NPedidoOrden = dgConceptos.Rows(e.RowIndex).DataBoundItem.Row("NPedidoOrden")
                    dlgSeleccionarPedidoOrden.Fila = CType(dgConceptos.Rows(e.RowIndex).DataBoundItem.Row, dsAplicacion.ArticulosNecesidadesRow)
                    If dgConceptos.Rows(e.RowIndex).DataBoundItem.Row("TipoDocumento") = "Pedido" Then
                        dlgSeleccionarPedidoOrden.rbPedido.Checked = True
                    Else
                        dlgSeleccionarPedidoOrden.rbOrden.Checked = True
                    End If

                    If dlgSeleccionarPedidoOrden.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        dgConceptos.Rows(e.RowIndex).DataBoundItem.Row("NPedidoOrden") = dlgSeleccionarPedidoOrden.NPedidoOrden
                        DatosArticulo = New clsDatosArticulo

                        ' Looks up the article by number, size and colour, to read its default
                        ' purchase and production units.
                        DatosArticulo.CargarDatosDesdeColumna(dgConceptos.Rows(e.RowIndex).DataBoundItem.Row("NArticulo"), clsDatosArticulo.ColumnasDatos.NArticulo, _
                                                              clsDatosArticulo.TiposBusquedas.ArticuloTallaColor, dgConceptos.Rows(e.RowIndex).DataBoundItem.Row("Talla"), _
                                                              dgConceptos.Rows(e.RowIndex).DataBoundItem.Row("Color"), "", "", "", "", "", False, "", "")
                        ' An empty order number means "new purchase order", which the label shows
                        ' as "N. Pedido".
                        If dlgSeleccionarPedidoOrden.rbPedido.Checked Then
                            If dlgSeleccionarPedidoOrden.NPedidoOrden <> "" Then
                                dgConceptos.Rows(e.RowIndex).DataBoundItem.Row("PedidoOrden") = "Ped. " & dlgSeleccionarPedidoOrden.NPedidoOrden
                            Else
                                dgConceptos.Rows(e.RowIndex).DataBoundItem.Row("PedidoOrden") = "N. Pedido"
                            End If

                            dgConceptos.Rows(e.RowIndex).DataBoundItem.Row("TipoDocumento") = "Pedido"
                            dgConceptos.Rows(e.RowIndex).DataBoundItem.Row("NMedida") = DatosArticulo.NMedidaCompraDefecto
                            dgConceptos.Rows(e.RowIndex).DataBoundItem.Row("CantidadMedida") = DatosArticulo.CantidadMedidaCompraDefecto
                        Else
                            ' The label is reset only when the row was a Pedido. A row that was
                            ' already an Orden keeps its label, which may carry its group number.
                            If dgConceptos.Rows(e.RowIndex).DataBoundItem.Row("TipoDocumento") = "Pedido" Then dgConceptos.Rows(e.RowIndex).DataBoundItem.Row("PedidoOrden") = "N. Orden"
                            dgConceptos.Rows(e.RowIndex).DataBoundItem.Row("TipoDocumento") = "Orden"
                            dgConceptos.Rows(e.RowIndex).DataBoundItem.Row("NMedida") = DatosArticulo.NMedidaProduccionDefecto
                            dgConceptos.Rows(e.RowIndex).DataBoundItem.Row("CantidadMedida") = DatosArticulo.CantidadMedidaProduccionDefecto
                        End If
                    End If
                    ' Disposed on both the OK and the cancel path, because a form shown with
                    ' ShowDialog is only hidden when it closes.
                    dlgSeleccionarPedidoOrden.Dispose()
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Hides the size and colour columns and retitles the dialog according to the module flags.
    ''' </summary>
    Private Sub ConfiguracionVersionModulos()
        If moduloSinTallaColor Then
            Me.cTalla.Visible = False
            Me.cColor.Visible = False
        End If

        If moduloProduccion Then
            Me.Text = "Generación de Pedidos a Proveedor y Ordenes de Producción"
        End If
    End Sub

    ''' <summary>
    ''' A supplier changed in the grid invalidates the chosen order, so the default pending order is
    ''' looked up again for the new supplier.
    ''' </summary>
    Private Sub dgConceptos_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellValueChanged
        If e.ColumnIndex = Me.cProveedor.Index And e.RowIndex >= 0 Then
            AsignarPedidoDefecto(dgConceptos.Rows(e.RowIndex))
        End If
    End Sub

    ''' <summary>
    ''' Handling this event suppresses the grid's default error dialog, and the invalid value is
    ''' discarded.
    ''' </summary>
    Private Sub dgConceptos_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgConceptos.DataError
        e.Cancel = True
    End Sub

    Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 6)
    End Sub

    Sub editingControlCar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' The article column gets the character handler with 55 and every other edited column except
    ''' the supplier one gets the numeric handler with 6. The supplier cell is skipped because its
    ''' editor is a combo box, which cannot be stored in the text-box field.
    ''' </summary>
    Private Sub dgConceptos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgConceptos.EditingControlShowing
        If Me.dgConceptos.SelectedCells.Count > 0 Then
            Select Case Me.dgConceptos.Columns(Me.dgConceptos.CurrentCell.ColumnIndex).Name
                Case Me.cArticulo.Name
                    EditingControlTexto = e.Control
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case Me.cProveedor.Name
                Case Else
                    EditingControlTexto = e.Control
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Both handlers are removed whichever one was added. Removing a handler that was never
    ''' attached does nothing.
    ''' </summary>
    Private Sub dgConceptos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellEndEdit
        If Not EditingControlTexto Is Nothing Then
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
        End If
    End Sub

    ''' <summary>
    ''' Applies the supplier chosen in cbProveedores to every selected, non-new row that has a
    ''' different supplier, and picks that supplier's default order. Rows that already have that
    ''' supplier keep the order the user chose. Only whole-row selection counts here.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dr As DataGridViewRow

        For Each dr In dgConceptos.Rows
            If Not dr.IsNewRow And dr.Selected Then
                If dr.DataBoundItem.Row("NProveedor") <> cbProveedores.SelectedValue Then
                    dr.DataBoundItem.Row("NProveedor") = cbProveedores.SelectedValue
                    dr.DataBoundItem.Row("NombreProveedor") = cbProveedores.Text

                    AsignarPedidoDefecto(dr)
                End If

            End If
        Next
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Runs after a yes/no confirmation. Nothing is generated if any row fails validation.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If MsgBox("Se van a generar los documentos especificados en la tabla" & vbCrLf & "¿Está seguro de continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim NProveedorPedido As String
            Dim NPedidoOrden As String
            Dim PedidoActual As clsPedidoEntrada
            Dim Error_Renamed As String
            Dim Ds As New DataSet
            Dim Ta As DataTable
            Dim dtPedidos As New dsAplicacion.PedidosDataTable
            Dim Dv As DataView
            Dim Fila As dsAplicacion.ArticulosNecesidadesRow
            Dim FilaPedido As dsAplicacion.ArticulosNecesidadesRow
            Dim dvF As DataRowView
            Dim OrdenActual As clsOrdenProduccion
            Dim dtOrdenes As dsAplicacion.OrdenesDataTable
            Dim Error_Producion As String
            Dim dtArticulosNecesidadesFiltrado As dsAplicacion.ArticulosNecesidadesDataTable
            Dim dr As DataRow
            Dim dvr As DataRowView
            Dim dlgPedidos As dlgPedidosOrdenesGenerados

            'Primero hemos de comprobar que todas las filas tienen proveedor seleccinado o plantilla de producción (si son órdenes)
            'VALIDAMOS LAS FILAS
            Me.dgConceptos.EndEdit()
            ' With the editor committed by EndEdit and the child controls validated, the loop
            ' below sees the final cell values.
            Me.ValidateChildren()

            ' Pedido rows need a supplier only when their quantity is above 0. Orden rows need a
            ' template greater than 0 whatever their quantity. The first failing row aborts
            ' everything before any save.
            For Each Fila In dtArticulosNecesidades

                If Fila.TipoDocumento = "Pedido" And Fila.NProveedor = "" And Fila.Cantidad > 0 Then
                    MsgBox("Algún artículo asociado a un pedido de compra no tiene proveedor asignado", MsgBoxStyle.Information)
                    Exit Sub
                End If
                If Fila.TipoDocumento = "Orden" And Fila.NPlantillaProduccion <= 0 Then
                    MsgBox("Algún artículo asociado a una orden de producción no tiene asignada una plantilla de producción", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Next

            'Ordenamos por Proveedor
            Me.dgConceptos.Sort(cProveedor, System.ComponentModel.ListSortDirection.Ascending)

            ' Sorting by supplier and then by order number makes rows with the same key
            ' consecutive. One clsPedidoEntrada collects lines until the key changes, and then it
            ' is saved. For example, rows (P1,""), (P1,""), (P1,"105"), (P2,"") give one new order
            ' for P1, then lines added to existing order 105, then a new order for P2.
            Dv = New DataView(dtArticulosNecesidades)
            Dv.RowFilter = "TipoDocumento='Pedido'"
            Dv.Sort = "NProveedor,NPedidoOrden"
            For Each dvF In Dv

                FilaPedido = dvF.Row
                ' Rows with quantity 0 are skipped and are never added to an order.
                If dvF("Cantidad") > 0 Then
                    ' NProveedorPedido starts as Nothing, which VB compares as an empty string.
                    ' The validated first row, which has a supplier, therefore always opens a
                    ' group.
                    If NProveedorPedido <> FilaPedido.NProveedor Then
                        NProveedorPedido = FilaPedido.NProveedor
                        NPedidoOrden = FilaPedido.NPedidoOrden
                        If Not IsNothing(PedidoActual) Then
                            Error_Renamed = ""
                            ' On a save error the message is shown and generation stops. Orders
                            ' saved earlier remain saved and the dialog stays open.
                            If Not PedidoActual.Guardar(Error_Renamed) Then
                                MsgBox(Error_Renamed, MsgBoxStyle.Information)
                                Exit Sub
                            Else
                                dtPedidos.AddPedidosRow(PedidoActual.NPedido)
                                PedidoActual = Nothing
                            End If
                        End If
                        ' An empty number creates a new order with the supplier's default payment
                        ' terms and VAT. Otherwise the existing order is loaded by its number.
                        If FilaPedido.NPedidoOrden = "" Then
                            PedidoActual = New clsPedidoEntrada
                            PedidoActual.NProveedor = FilaPedido.NProveedor
                            PedidoActual.AsignarFormasDePagoYIVADefecto()
                        Else
                            If IsNothing(PedidoActual) Then
                                PedidoActual = New clsPedidoEntrada(FilaPedido.NPedidoOrden)
                            End If
                        End If

                    Else
                        ' Same supplier but a different target order: close the current order and
                        ' open the next one, exactly as on a supplier change.
                        If NPedidoOrden <> FilaPedido.NPedidoOrden Then
                            NPedidoOrden = FilaPedido.NPedidoOrden

                            If Not IsNothing(PedidoActual) Then
                                Error_Renamed = ""
                                If Not PedidoActual.Guardar(Error_Renamed) Then
                                    MsgBox(Error_Renamed, MsgBoxStyle.Information)
                                    Exit Sub
                                Else
                                    dtPedidos.AddPedidosRow(PedidoActual.NPedido)
                                    PedidoActual = Nothing
                                End If
                            End If
                            If FilaPedido.NPedidoOrden = "" Then
                                PedidoActual = New clsPedidoEntrada
                                PedidoActual.NProveedor = FilaPedido.NProveedor
                                PedidoActual.AsignarFormasDePagoYIVADefecto()
                            Else
                                If IsNothing(PedidoActual) Then
                                    PedidoActual = New clsPedidoEntrada(FilaPedido.NPedidoOrden)
                                End If
                            End If
                        End If
                    End If
                    PedidoActual.AgregarFilaNecesidadesStockArticulo(FilaPedido)
                End If
            Next
            ' The last open order is never closed by a key change, so it is saved here.
            If Not IsNothing(PedidoActual) Then
                Error_Renamed = ""
                If Not PedidoActual.Guardar(Error_Renamed) Then
                    MsgBox(Error_Renamed, MsgBoxStyle.Information)
                    Exit Sub
                Else
                    dtPedidos.AddPedidosRow(PedidoActual.NPedido)
                End If
            End If

            'Primero obtenemos la lista de grupos de órdenes
            Dv.RowFilter = "TipoDocumento='Orden'"
            ' The distinct NGrupoOrdenes values of the Orden rows define the production batches.
            Dv.Sort = "NGrupoOrdenes"
            Ta = Dv.ToTable(True, "NGrupoOrdenes")
            dtOrdenes = New dsAplicacion.OrdenesDataTable
            For Each dr In Ta.Rows
                ' Each pass keeps only the Orden rows of the current group.
                Dv.RowFilter = "TipoDocumento='Orden' AND NGrupoOrdenes='" & dr("NGrupoOrdenes") & "'"

                dtArticulosNecesidadesFiltrado = New dsAplicacion.ArticulosNecesidadesDataTable
                For Each dvr In Dv
                    ' A group of 0 or less means ungrouped, and each such row becomes its own
                    ' production order. For a group above 0, the rows are collected and saved as
                    ' one order after the loop. For example, groups 0, 0, 2, 2 give three orders.
                    If dr("NGrupoOrdenes") <= 0 Then
                        dtArticulosNecesidadesFiltrado = New dsAplicacion.ArticulosNecesidadesDataTable
                        dtArticulosNecesidadesFiltrado.ImportRow(dvr.Row)
                        OrdenActual = New clsOrdenProduccion(dtArticulosNecesidadesFiltrado, "A", "")
                        If Not OrdenActual.Guardar(Error_Producion) Then
                            ' Unlike purchase orders, a failed production order is reported and
                            ' the remaining ones are still generated.
                            MsgBox(Error_Producion, MsgBoxStyle.Critical)
                        Else
                            dtOrdenes.AddOrdenesRow(OrdenActual.NOrden)
                        End If
                    Else
                        dtArticulosNecesidadesFiltrado.ImportRow(dvr.Row)
                    End If
                Next
                If dr("NGrupoOrdenes") > 0 And dtArticulosNecesidadesFiltrado.Count > 0 Then
                    OrdenActual = New clsOrdenProduccion(dtArticulosNecesidadesFiltrado, "A", "")
                    If Not OrdenActual.Guardar(Error_Producion) Then
                        MsgBox(Error_Producion, MsgBoxStyle.Critical)
                    Else
                        dtOrdenes.AddOrdenesRow(OrdenActual.NOrden)
                    End If
                End If
            Next

            ' Shows the saved order numbers, then closes this dialog with OK.
            dlgPedidos = New dlgPedidosOrdenesGenerados
            dlgPedidos.dtPedidos = dtPedidos
            dlgPedidos.dtOrdenes = dtOrdenes
            dlgPedidos.ShowDialog()
            dlgPedidos.Dispose()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

    End Sub

    ''' <summary>
    ''' Gives the selected Orden rows a new group number, equal to the highest existing
    ''' NGrupoOrdenes plus one. For example, existing groups 0, 0 and 2 give 3. The DESC sort puts
    ''' that maximum first. Selected rows of type Pedido are left unchanged.
    ''' </summary>
    Private Sub AgruparOrdenesSeleccionadasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AgruparOrdenesSeleccionadasToolStripMenuItem.Click
        If dgConceptos.SelectedRows.Count > 0 Then
            Dim Dv As New DataView(Me.dtArticulosNecesidades, "TipoDocumento='Orden'", "NGrupoOrdenes DESC", DataViewRowState.CurrentRows)

            If Dv.Count > 0 Then
                Dim Grupo As Integer = ExtraeCampo(Dv(0)("NGrupoOrdenes"), 0, "dd/MM/yy") + 1
                For Each dr As DataGridViewRow In dgConceptos.SelectedRows
                    If dr.DataBoundItem.Row("TipoDocumento") = "Orden" Then
                        dr.DataBoundItem.Row("NGrupoOrdenes") = Grupo
                        dr.DataBoundItem.Row("PedidoOrden") = "N. Orden " & Grupo
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the selected Orden rows to group 0, which btnAceptar turns into one production order
    ''' per row.
    ''' </summary>
    Private Sub DesagruparOrdenesSeleccionadasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DesagruparOrdenesSeleccionadasToolStripMenuItem.Click
        If dgConceptos.SelectedRows.Count > 0 Then
            Dim Dv As New DataView(Me.dtArticulosNecesidades, "TipoDocumento='Orden'", "NGrupoOrdenes DESC", DataViewRowState.CurrentRows)

            If Dv.Count > 0 Then
                Dim Grupo As Integer = ExtraeCampo(Dv(0)("NGrupoOrdenes"), 0, "dd/MM/yy") + 1
                For Each dr As DataGridViewRow In dgConceptos.SelectedRows
                    If dr.DataBoundItem.Row("TipoDocumento") = "Orden" Then
                        dr.DataBoundItem.Row("NGrupoOrdenes") = 0
                        dr.DataBoundItem.Row("PedidoOrden") = "N. Orden"
                    End If
                Next
            End If
        End If
    End Sub
End Class
