' Edits one order-preparation record on a form whose grids mirror the record's detail tables.
' ActualizarDatosControles copies the record into the controls and rebuilds both grids with
' colour-coded group rows. Habilitar switches between read-only and edit mode, and the Editando
' flag it sets gates the stock-location dialogs. While editing, each concept row is checked by
' ValidarDatosFila, and the chosen stock locations live in the Tag of two grid cells. Guardar
' refuses to save while any row carries ErrorText; otherwise ActualizarDatosClase rebuilds the
' record's tables from the grid and the record saves itself.
Imports GestionComercial.clsAlbaranSalida
Imports GestionComercial.ModuloComun

Partial Public Class frmDetallePreparacionPedidos
    Inherits System.Windows.Forms.Form


#Region "Controles del Formulario"

    ''' <summary>
    ''' Copies the current PreparacionPedidos record into every control and rebuilds both grids from
    ''' its detail tables, so any unsaved grid edits are discarded.
    ''' </summary>
    Private Sub ActualizarDatosControles()
        Me.cbSerie.SelectedIndex = Me.cbSerie.FindStringExact(Me.PreparacionPedidos.SeriePreparacion)
        ' Falls back to the first series when the stored series is not in the list, for example on
        ' a blank new record.
        If Me.cbSerie.SelectedIndex < 0 And Me.cbSerie.Items.Count > 0 Then Me.cbSerie.SelectedIndex = 0
        Me.dtFecha.Value = Me.PreparacionPedidos.Fecha
        ' lbCodigo holds the number without its first character; ActualizarDatosClase rebuilds the
        ' full number as series text plus this label.
        Me.lbCodigo.Text = Mid(Me.PreparacionPedidos.NPreparacion, 2) 'quitamos la primera letra de la año
        Me.txtDescripcion.Text = Me.PreparacionPedidos.Descripcion
        Me.txtObservaciones.Text = Me.PreparacionPedidos.Observaciones
        Me.lbTipo.Text = IIf(Me.PreparacionPedidos.Devolucion, "DEVOLUCION", "VENTA")
        Me.lbTipo.BackColor = IIf(Me.PreparacionPedidos.Devolucion, Color.LightSalmon, Color.LightGreen)
        Me.cMotivoDevolucion.Visible = Me.PreparacionPedidos.Devolucion
        If PreparacionPedidos.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente Then
            Me.rbAlbaranarPorCliente.Checked = True
        Else
            Me.rbAlbaranarPorPedido.Checked = True
        End If
        'dgConceptos
        Me.dgConceptos.Rows.Clear()
        ' nCliente and nPedido remember the previous row's values, so group changes are detected
        ' only between consecutive rows; grouping relies on the detail table being ordered by
        ' client and then by order.
        Dim nCliente As String = ""
        Dim nPedido As String = ""
        Dim ColorSemaforo As Color = Color.LightCoral
        Dim fila As Integer
        For Each rwDetallePreparacionPedidos As dsAplicacion.DetallePreparacionPedidosRow In Me.PreparacionPedidos.dtDetallePreparacion
            ' A new client takes precedence: that row is painted as a client group row, and
            ' because of the ElseIf, nPedido is not updated on the same row.
            If rwDetallePreparacionPedidos.NCliente <> nCliente Then
                nCliente = rwDetallePreparacionPedidos.NCliente
                ColorSemaforo = Color.LightSteelBlue
            ElseIf rwDetallePreparacionPedidos.NPedido <> nPedido Then
                nPedido = rwDetallePreparacionPedidos.NPedido
                ColorSemaforo = Color.Gainsboro
            ElseIf rwDetallePreparacionPedidos.NArticulo > 0 Then
                ' And binds tighter than Or here. A positive target is green when the prepared
                ' amount reaches it (5 to prepare, 5 prepared); a negative target, as in returns,
                ' is green when the prepared amount is at or below it (-3 to prepare, -4
                ' prepared).
                If rwDetallePreparacionPedidos.CantidadPreparar <= rwDetallePreparacionPedidos.CantidadPreparada And rwDetallePreparacionPedidos.CantidadPreparar >= 0 Or rwDetallePreparacionPedidos.CantidadPreparar >= rwDetallePreparacionPedidos.CantidadPreparada And rwDetallePreparacionPedidos.CantidadPreparar < 0 Then
                    ColorSemaforo = Color.LightGreen 'la cantidad preparada cubre la cantidad a preparar
                ElseIf rwDetallePreparacionPedidos.CantidadPreparada = 0 Then
                    ColorSemaforo = Color.LightSalmon 'la cantidad preparada a 0
                Else
                    ColorSemaforo = Color.FromArgb(252, 250, 148) 'no compare exectamente
                End If
            Else
                ColorSemaforo = Color.Gainsboro
            End If
            ' Rows.Add returns the new index, which is used to fill the row and to colour it after
            ' both fill helpers have run.
            fila = Me.dgConceptos.Rows.Add
            Me.AsignarDatosFilaTabla(rwDetallePreparacionPedidos, Me.dgConceptos.Rows(fila))
            Me.AsignarDatosUbicacionesFilaTabla(rwDetallePreparacionPedidos, Me.dgConceptos.Rows(fila))
            Me.dgConceptos.Rows.Item(fila).DefaultCellStyle.BackColor = ColorSemaforo
        Next
        ' The package grid is rebuilt with inserted header rows: one per client, one per order and
        ' one per package, followed by one data row per package line.
        Me.dgBultos.Rows.Clear()
        nCliente = ""
        nPedido = ""
        ' -1 never matches a real package number, so the first package after any client or order
        ' header always gets its own header row.
        Dim nBulto As Integer = -1
        For Each rwDetallePreparacionPedidos As dsAplicacion.DetalleBultosPreparacionRow In Me.PreparacionPedidos.dtDetalleBultos
            If rwDetallePreparacionPedidos.NCliente <> nCliente Then
                nCliente = rwDetallePreparacionPedidos.NCliente
                fila = Me.dgBultos.Rows.Add
                Me.dgBultos.Rows.Item(fila).DefaultCellStyle.BackColor = Color.LightSteelBlue
                Me.dgBultos.Rows.Item(fila).Cells(Me.cArticuloBultos.Name).Value = "CLIENTE: " & rwDetallePreparacionPedidos.NombreCliente
                ' Resetting nBulto makes a repeated package number under a new client still
                ' produce a package header.
                nBulto = -1
            End If
            If rwDetallePreparacionPedidos.NPedido <> nPedido Then
                nPedido = rwDetallePreparacionPedidos.NPedido
                fila = Me.dgBultos.Rows.Add
                Me.dgBultos.Rows.Item(fila).DefaultCellStyle.BackColor = Color.Khaki
                Me.dgBultos.Rows.Item(fila).Cells(Me.cArticuloBultos.Name).Value = "Nº PEDIDO: " & rwDetallePreparacionPedidos.NPedido
                nBulto = -1
            End If
            If rwDetallePreparacionPedidos.NBulto <> nBulto Then
                nBulto = rwDetallePreparacionPedidos.NBulto
                fila = Me.dgBultos.Rows.Add
                Me.dgBultos.Rows.Item(fila).DefaultCellStyle.BackColor = Color.LightSalmon
                Me.dgBultos.Rows.Item(fila).Cells(Me.cArticuloBultos.Name).Value = "Nº BULTO: " & rwDetallePreparacionPedidos.NBulto & "    TIPO: " & rwDetallePreparacionPedidos.NombreTipoBulto
            End If
            fila = Me.dgBultos.Rows.Add
            Me.AsignarDatosBultosFilaTabla(rwDetallePreparacionPedidos, Me.dgBultos.Rows(fila))
        Next
    End Sub
    ''' <summary>
    ''' Modificar and Print are enabled only for a record that already exists, that is, one with
    ''' NPreparacionModificando filled, and only outside edit mode; Modificar additionally stays off
    ''' for archived records.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)
        If Me.PreparacionPedidos.NPreparacionModificando <> "" Then
            Me.btnModificar.Enabled = IIf(Me.PreparacionPedidos.Archivado, False, Not activo)
            Me.btnImprimir.Enabled = Not activo
        Else
            Me.btnModificar.Enabled = False
            Me.btnImprimir.Enabled = False
        End If
        Me.btnGuardar.Enabled = activo
        Me.btnCancelar.Enabled = activo
        Me.btnCerrar.Enabled = Not activo
        ' Row-header selection while editing lets cells be edited, while full-row selection
        ' outside edit mode makes rows act as units; btnEliminarArticulo relies on SelectedRows,
        ' which is filled by either mode.
        If activo Then
            Me.dgConceptos.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        Else
            Me.dgConceptos.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End If
        Me.Panel3.Enabled = activo
        Me.GroupBox4.Enabled = activo
        Me.cCantidadPreparar.ReadOnly = Not activo
        Me.cCantidadPreparada.ReadOnly = Not activo
        Me.btnEliminarArticulo.Enabled = activo
        ' Editando is read by dgConceptos_CellClick to allow the location dialogs only in edit
        ' mode.
        Me.Editando = activo
    End Sub
    ''' <summary>
    ''' Recomputes the displayed number when the series or date changes. Example: series "A" dated
    ''' in 2024 gives "A24", which is compared with the first three characters of the stored number.
    ''' On a mismatch a new number is requested from AsignarCodigo; on a match the stored number is
    ''' shown again, so moving the date within the same year keeps it.
    ''' </summary>
    Private Sub ActualizarCodigoAlbaran()
        ' Both change events can fire while the form initialises, before a record exists, hence
        ' the Nothing check.
        If Me.PreparacionPedidos IsNot Nothing Then
            If Me.cbSerie.Text & Me.dtFecha.Value.ToString("yy") <> Mid(Me.PreparacionPedidos.NPreparacionModificando, 1, 3) Then
                Me.lbCodigo.Text = Mid(clsPreparacionPedidos.AsignarCodigo(Me.cbSerie.Text, Me.dtFecha.Value), 2)
            ElseIf Me.cbSerie.Text & Me.dtFecha.Value.ToString("yy") = Mid(Me.PreparacionPedidos.NPreparacionModificando, 1, 3) Then
                Me.lbCodigo.Text = Mid(Me.PreparacionPedidos.NPreparacionModificando, 2)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Replaces the record with an empty one and repaints, leaving the form ready for a new
    ''' preparation.
    ''' </summary>
    Private Sub Limpiar()
        Me.PreparacionPedidos = New clsPreparacionPedidos()
        Me.ActualizarDatosControles()
    End Sub
#End Region

    Private Sub frmDetallePreparacionPedidos_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Reapplied on every resize so the title-bar buttons never return; the form is closed only
        ' through btnCerrar, which is disabled while editing.
        Me.ControlBox = False
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
    Private Sub btnModificar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Me.Modificar()
    End Sub
    Private Sub btnGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Me.Guardar()
    End Sub
    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Cancelar()
    End Sub
    Public Sub Modificar()
        Me.Habilitar(True)
        Me.txtDescripcion.Focus()
    End Sub
    ''' <summary>
    ''' Leaves edit mode first, then discards changes by reloading the record from storage, or by
    ''' clearing the form when it was never saved.
    ''' </summary>
    Private Sub Cancelar()
        Me.Habilitar(False)
        If Me.PreparacionPedidos.NPreparacionModificando = "" Then
            Me.Limpiar()
        Else
            Me.PreparacionPedidos = New clsPreparacionPedidos(Me.PreparacionPedidos.NPreparacionModificando)
            Me.ActualizarDatosControles()
        End If
    End Sub
    ''' <summary>
    ''' EndEdit commits the cell being typed in and ValidateChildren raises validation, so pending
    ''' values reach the row checks before ErrorText is inspected.
    ''' </summary>
    Private Sub Guardar()
        Me.dgConceptos.EndEdit()
        Me.ValidateChildren()
        Dim row As New DataGridViewRow
        Dim Err As String
        ' The placeholder row for new entries is skipped because it is never validated. One row
        ' with ErrorText aborts the whole save.
        For Each row In Me.dgConceptos.Rows
            If Not row.IsNewRow Then
                If row.ErrorText <> "" Then
                    MsgBox("Hay errores en alguna de las filas del detalle de la preparación. Revise las filas marcadas con un asterisco rojo.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        Next
        Me.ActualizarDatosClase()
        Err = ""
        ' On failure, Guardar fills Err with the reason and the form stays in edit mode with its
        ' data intact.
        If Not Me.PreparacionPedidos.Guardar(Err) Then
            MsgBox(Err, MsgBoxStyle.Information)
        Else
            ' Repainting from the saved record shows what was actually stored, including any
            ' number assigned during the save.
            Me.ActualizarDatosControles()
            Me.Habilitar(False)
        End If
    End Sub
    ''' <summary>
    ''' Writes the form back into the record. The detail tables are replaced rather than merged, so
    ''' the grid is the only source of truth and rows deleted in the grid simply disappear.
    ''' </summary>
    Private Sub ActualizarDatosClase()
        Me.PreparacionPedidos.SeriePreparacion = Me.cbSerie.Text
        Me.PreparacionPedidos.NPreparacion = Me.cbSerie.Text & Me.lbCodigo.Text
        Me.PreparacionPedidos.Fecha = Me.dtFecha.Value
        Me.PreparacionPedidos.Descripcion = Me.txtDescripcion.Text
        Me.PreparacionPedidos.Observaciones = Me.txtObservaciones.Text
        If Me.rbAlbaranarPorCliente.Checked = True Then
            Me.PreparacionPedidos.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente
        Else
            Me.PreparacionPedidos.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Pedido
        End If
        Me.PreparacionPedidos.dtDetallePreparacion = New dsAplicacion.DetallePreparacionPedidosDataTable
        For Each row As DataGridViewRow In Me.dgConceptos.Rows
            ' AsignarDatosTablaFila builds a detached row from the grid row, and its ItemArray is
            ' copied into the new table.
            Me.PreparacionPedidos.dtDetallePreparacion.Rows.Add(Me.AsignarDatosTablaFila(row).ItemArray)
        Next
        'establecemos las ubicaciones que se preparan y preparan
        Me.PreparacionPedidos.dtDetalleUbicacionesPreparar = New dsAplicacion.DetalleUbicacionesDataTable
        ' Both location tables are emptied here and refilled row by row from the Tag arrays kept
        ' in the two location cells.
        Me.PreparacionPedidos.dtDetalleUbicacionesPreparado = New dsAplicacion.DetalleUbicacionesPreparadoDataTable
        For Each row As DataGridViewRow In Me.dgConceptos.Rows
            Me.AsignarDatosUbicacionesTablaClase(row)
        Next

    End Sub

    ''' <summary>
    ''' Prints by the number shown on screen, so the printout follows the stored record only when
    ''' the form is not being edited.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim dlg As New dlgTipoImpresionPreparacionPedidos
        dlg.Owner = Me
        dlg.ShowDialog()
        If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
            clsPreparacionPedidos.Imprimir(Me.cbSerie.Text & Me.lbCodigo.Text, clsPreparacionPedidos.OrigenesImpresion.Oficina, dlg.TipoImpresion, True, False)
        End If
    End Sub
    Private Sub cbSerie_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSerie.SelectedIndexChanged
        ActualizarCodigoAlbaran()
    End Sub

    Private Sub dtFecha_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtFecha.ValueChanged
        ActualizarCodigoAlbaran()
    End Sub
    ''' <summary>
    ''' Each pass removes the first selected row or deselects it if it is the new-entry placeholder;
    ''' either way SelectedRows shrinks, so the loop ends.
    ''' </summary>
    Private Sub btnEliminarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarArticulo.Click
        If Me.dgConceptos.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
        Else
            While Me.dgConceptos.SelectedRows.Count > 0
                If Not Me.dgConceptos.SelectedRows(0).IsNewRow Then
                    Me.dgConceptos.Rows.Remove(Me.dgConceptos.SelectedRows(0))
                Else
                    Me.dgConceptos.SelectedRows(0).Selected = False
                End If
            End While
        End If
    End Sub

    'check de que solo se puedan introducir numeros
    Public Sub editingControlNum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Attached to the quantity editing control in dgConceptos_EditingControlShowing and
        ' filters the text as it is typed.
        FormatoTextBox(sender, 6)
    End Sub

    Public Sub editingControlCar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Opens the stock-location dialog for the clicked location column. It requires edit mode, an
    ''' existing article measure and a non-zero quantity in the matching quantity column.
    ''' </summary>
    Private Sub dgConceptos_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellClick
        Dim rwDetallePreparacionPedidos As dsAplicacion.DetallePreparacionPedidosRow
        Dim ubicaciones() As strUbicacionStock
        If e.RowIndex >= 0 Then
            If (e.ColumnIndex = Me.cUbicacionesStockPreparar.Index Or e.ColumnIndex = Me.cUbicacionesStockPreparado.Index) Then
                If Me.Editando Then
                    ' Row values are read into a detached table row so the dialog sees the
                    ' current, possibly unsaved, grid contents.
                    rwDetallePreparacionPedidos = Me.AsignarDatosTablaFila(Me.dgConceptos.Rows(e.RowIndex))
                    If clsDatosArticulo.ExisteMedida(rwDetallePreparacionPedidos.NArticulo, rwDetallePreparacionPedidos.Talla, rwDetallePreparacionPedidos.Color, rwDetallePreparacionPedidos.NMedida) Then
                        If e.ColumnIndex = Me.cUbicacionesStockPreparar.Index Then
                            If rwDetallePreparacionPedidos.CantidadPreparar <> 0 Then
                                ' The array kept in the cell Tag is passed in, and whatever the
                                ' variable holds after the call is written back; Nothing leaves
                                ' the row with no locations.
                                ubicaciones = Me.dgConceptos.Rows(e.RowIndex).Cells(Me.cUbicacionesStockPreparar.Name).Tag
                                clsPreparacionPedidos.VerUbicacionesFilaDetallePreparacion(rwDetallePreparacionPedidos, ubicaciones, clsPreparacionPedidos.TiposCantidad.Preparar)
                                If ubicaciones Is Nothing Then
                                    Me.dgConceptos.Rows(e.RowIndex).Cells(Me.cUbicacionesStockPreparar.Name).Tag = Nothing
                                Else
                                    Me.dgConceptos.Rows(e.RowIndex).Cells(Me.cUbicacionesStockPreparar.Name).Tag = Nothing
                                    Me.dgConceptos.Rows(e.RowIndex).Cells(Me.cUbicacionesStockPreparar.Name).Tag = ubicaciones
                                End If
                                ' Revalidating lets a row that lacked locations lose its error
                                ' once they are chosen.
                                Me.ValidarDatosFila(e.RowIndex)
                            Else
                                MsgBox("No se puede mostrar la ventana de ubicaciones. La cantidad especificada en esta linea es igual a cero.", MsgBoxStyle.Information)
                            End If
                        ElseIf e.ColumnIndex = Me.cUbicacionesStockPreparado.Index Then
                            If rwDetallePreparacionPedidos.CantidadPreparada <> 0 Then
                                ubicaciones = Me.dgConceptos.Rows(e.RowIndex).Cells(Me.cUbicacionesStockPreparado.Name).Tag
                                clsPreparacionPedidos.VerUbicacionesFilaDetallePreparacion(rwDetallePreparacionPedidos, ubicaciones, clsPreparacionPedidos.TiposCantidad.Preparada)
                                If ubicaciones Is Nothing Then
                                    Me.dgConceptos.Rows(e.RowIndex).Cells(Me.cUbicacionesStockPreparado.Name).Tag = Nothing
                                Else
                                    Me.dgConceptos.Rows(e.RowIndex).Cells(Me.cUbicacionesStockPreparado.Name).Tag = Nothing
                                    Me.dgConceptos.Rows(e.RowIndex).Cells(Me.cUbicacionesStockPreparado.Name).Tag = ubicaciones
                                End If
                                Me.ValidarDatosFila(e.RowIndex)
                            Else
                                MsgBox("No se puede mostrar la ventana de ubicaciones. La cantidad especificada en esta linea es igual a cero.", MsgBoxStyle.Information)
                            End If
                        End If
                    Else
                        MsgBox("No se puede mostrar la ventana de ubicaciones. No existe el artículo o la medida especificada en esta linea.", MsgBoxStyle.Information)
                    End If
                Else
                    MsgBox("La ventana de ubicaciones solo es accesible si se está creando o modificando una preparación de pedidos.", MsgBoxStyle.Information)
                End If
            End If
        End If
    End Sub

    Private Sub dgConceptos_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellEndEdit
        ' The grid reuses its editing control, so handlers added in EditingControlShowing are
        ' removed here; without this they would stack and run once per earlier edit.
        If Not EditingControlTexto Is Nothing Then
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
        End If
        ' Changing a quantity can invalidate locations already chosen for it, so only the matching
        ' location set is rechecked before the row is validated.
        Select Case Me.dgConceptos.Columns(e.ColumnIndex).Name
            Case Me.cCantidadPreparar.Name
                Me.ComprobarUbicacionesArticuloPreparar(e.RowIndex)
            Case Me.cCantidadPreparada.Name
                Me.ComprobarUbicacionesArticuloPreparado(e.RowIndex)
        End Select
        Me.ValidarDatosFila(e.RowIndex)
    End Sub
    Private Sub dgConceptos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgConceptos.EditingControlShowing
        ' Only the two quantity columns get the numeric filter; other columns edit unfiltered.
        If Me.dgConceptos.SelectedCells.Count > 0 Then
            Select Case Me.dgConceptos.Columns(Me.dgConceptos.CurrentCell.ColumnIndex).Name
                Case Me.cCantidadPreparar.Name, Me.cCantidadPreparada.Name
                    EditingControlTexto = e.Control
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Validation never cancels leaving the row; it only sets ErrorText, which Guardar later checks
    ''' before saving.
    ''' </summary>
    Private Sub dgConceptos_RowValidating(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles dgConceptos.RowValidating
        Me.ValidarDatosFila(e.RowIndex)
    End Sub

    ''' <summary>
    ''' The row Tag holds the article number. The first lookup uses the full size, colour and
    ''' measure; if that fails, a lookup without them tells an unknown article apart from a bad
    ''' combination or measure. A row with no article and an empty reference is accepted as a manual
    ''' concept with no error.
    ''' </summary>
    Private Sub ValidarDatosFila(ByVal Fila As Integer)
        If Not Me.dgConceptos.Rows(Fila).IsNewRow Then
            Dim dtArticulo As New clsDatosArticulo
            ' ErrorText is cleared first so each validation reflects only the current values.
            Me.dgConceptos.Rows(Fila).ErrorText = ""
            dtArticulo.CargarDatosDesdeColumna(Me.dgConceptos.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, Me.dgConceptos.Item(Me.cTalla.Name, Fila).Value, Me.dgConceptos.Item(Me.cColor.Name, Fila).Value, Me.dgConceptos.Item(Me.cMedida.Name, Fila).Value, "", "", "", "", False, "", "")
            If dtArticulo.NArticulo <= 0 Then 'no es un articulo
                dtArticulo.CargarDatosDesdeColumna(Me.dgConceptos.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")
                If dtArticulo.NArticulo > 0 Then
                    If Not clsDatosArticulo.ExisteCombinacion(Me.dgConceptos.Rows(Fila).Tag, Me.dgConceptos.Item(Me.cTalla.Name, Fila).Value, Me.dgConceptos.Item(Me.cColor.Name, Fila).Value) Then
                        Me.dgConceptos.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
                    Else
                        Me.dgConceptos.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
                    End If
                ElseIf Me.dgConceptos.Item(Me.cReferencia.Name, Fila).Value <> "" Then
                    Me.dgConceptos.Rows(Fila).ErrorText = "No se ha especificado un articulo o no existe. Si quiere especificar un concepto manual no especifique una referencia."
                End If
            ElseIf Not clsDatosArticulo.ExisteCombinacion(Me.dgConceptos.Rows(Fila).Tag, Me.dgConceptos.Item(Me.cTalla.Name, Fila).Value, Me.dgConceptos.Item(Me.cColor.Name, Fila).Value) Then
                Me.dgConceptos.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
            ElseIf Not clsDatosArticulo.ExisteMedida(Me.dgConceptos.Rows(Fila).Tag, Me.dgConceptos.Item(Me.cTalla.Name, Fila).Value, Me.dgConceptos.Item(Me.cColor.Name, Fila).Value, Me.dgConceptos.Item(Me.cMedida.Name, Fila).Value) Then
                Me.dgConceptos.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
            Else
                'todo OK
                Me.ValidarCantidadUbicacionesFila(Fila)
                Me.dgConceptos.Rows(Fila).Cells(Me.cReferencia.Name).ToolTipText = dtArticulo.InformacionArticulo
                Me.dgConceptos.Rows(Fila).Cells(Me.cArticulo.Name).ToolTipText = dtArticulo.InformacionArticulo
                Me.dgConceptos.Rows(Fila).Cells(Me.cTalla.Name).ToolTipText = dtArticulo.InformacionTallas
                Me.dgConceptos.Rows(Fila).Cells(Me.cColor.Name).ToolTipText = dtArticulo.InformacionColores
                Me.dgConceptos.Rows(Fila).Cells(Me.cMedida.Name).ToolTipText = dtArticulo.InformacionMedidas
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs only when the warehouse module is active and the row Tag holds an article number above
    ''' zero. Example: 3 to prepare and no locations in the Tag gives the first message; the
    ''' prepared check is reached only when the first one passes, so one message is shown at a time.
    ''' </summary>
    Private Sub ValidarCantidadUbicacionesFila(ByVal Fila As Integer)
        If ModuloComun.moduloAlmacen And Me.dgConceptos.Rows.Item(Fila).Cells(Me.cUbicacionesStockPreparar.Name).Tag Is Nothing And CDec(TextoNumerico(ModuloComun.ExtraeCampo(Me.dgConceptos.Rows.Item(Fila).Cells(Me.cCantidadPreparar.Name).Value, "", "dd/MM/yy"), "0", -1, False)) <> 0 And CInt(TextoNumerico(Me.dgConceptos.Rows.Item(Fila).Tag, "0", -1, False)) > 0 Then
            Me.dgConceptos.Rows(Fila).ErrorText = "No se han indicado las ubicaciones del stock a preparar del artículo."
        ElseIf ModuloComun.moduloAlmacen And Me.dgConceptos.Rows.Item(Fila).Cells(Me.cUbicacionesStockPreparado.Name).Tag Is Nothing And CDec(TextoNumerico(ModuloComun.ExtraeCampo(Me.dgConceptos.Rows.Item(Fila).Cells(Me.cCantidadPreparada.Name).Value, "", "dd/MM/yy"), "0", -1, False)) <> 0 And CInt(TextoNumerico(Me.dgConceptos.Rows.Item(Fila).Tag, "0", -1, False)) > 0 Then
            Me.dgConceptos.Rows(Fila).ErrorText = "No se han indicado las ubicaciones del stock preparado del artículo."
        End If
    End Sub
    ''' <summary>
    ''' Rechecks the locations chosen for the quantity to prepare against the row's current values
    ''' after that quantity is edited, and stores the resulting array, or none, back in the cell
    ''' Tag.
    ''' </summary>
    Private Sub ComprobarUbicacionesArticuloPreparar(ByVal Fila As Integer)
        Dim ubicaciones() As strUbicacionStock = Me.dgConceptos.Rows(Fila).Cells(Me.cUbicacionesStockPreparar.Name).Tag
        Dim rwDetallePreparacionPedidos As dsAplicacion.DetallePreparacionPedidosRow
        rwDetallePreparacionPedidos = Me.AsignarDatosTablaFila(Me.dgConceptos.Rows(Fila))
        clsPreparacionPedidos.ComprobarUbicacionesFilaDetallePreparacion(rwDetallePreparacionPedidos, ubicaciones, clsPreparacionPedidos.TiposCantidad.Preparar)
        If ubicaciones Is Nothing Then
            Me.dgConceptos.Rows(Fila).Cells(Me.cUbicacionesStockPreparar.Name).Tag = Nothing
        Else
            Me.dgConceptos.Rows(Fila).Cells(Me.cUbicacionesStockPreparar.Name).Tag = Nothing
            Me.dgConceptos.Rows(Fila).Cells(Me.cUbicacionesStockPreparar.Name).Tag = ubicaciones
        End If
    End Sub

    ''' <summary>
    ''' Same as ComprobarUbicacionesArticuloPreparar, applied to the prepared quantity and its
    ''' location cell.
    ''' </summary>
    Private Sub ComprobarUbicacionesArticuloPreparado(ByVal Fila As Integer)
        Dim ubicaciones() As clsAlbaranSalida.strUbicacionStock = Me.dgConceptos.Rows(Fila).Cells(Me.cUbicacionesStockPreparado.Name).Tag
        Dim rwDetallePreparacionPedidos As dsAplicacion.DetallePreparacionPedidosRow
        rwDetallePreparacionPedidos = Me.AsignarDatosTablaFila(Me.dgConceptos.Rows(Fila))
        clsPreparacionPedidos.ComprobarUbicacionesFilaDetallePreparacion(rwDetallePreparacionPedidos, ubicaciones, clsPreparacionPedidos.TiposCantidad.Preparada)
        If ubicaciones Is Nothing Then
            Me.dgConceptos.Rows(Fila).Cells(Me.cUbicacionesStockPreparado.Name).Tag = Nothing
        Else
            Me.dgConceptos.Rows(Fila).Cells(Me.cUbicacionesStockPreparado.Name).Tag = Nothing
            Me.dgConceptos.Rows(Fila).Cells(Me.cUbicacionesStockPreparado.Name).Tag = ubicaciones
        End If
    End Sub


End Class
