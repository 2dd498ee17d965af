' Keeps the production-order detail form's grids consistent while the user edits them.
' Level-of-balance rows are checked against article, size and colour data, given autocomplete
' lists while editing, and inserted or removed. Selecting a process phase shows either its
' supplier fields or its machines tab, and stores the parameters and machines of the previously
' selected phase before the new one's are shown. Machine rows are added and removed in the
' dgMaquinas grid and in Orden.dtDetalleMaquinasArticulo together, keyed by
' FilaArticuloSeleccionado and NProcesoSeleccionado. The remaining handlers reselect an article's
' production template, open print dialogs and check lot rules on article and raw-material rows.
Imports AdvanTech.Adam
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmDetalleOrdenProduccion
    Inherits System.Windows.Forms.Form

#Region "NivelesSaldo"
    ' Indica si todos los datos de la fila de niveles de saldo son correctos
    Private Function ValidarDatosFilaNivelesSaldo(ByVal Fila As Integer) As Boolean
        ' Clearing the error first means a row that now passes shows no old message. Each failing
        ' check below overwrites ErrorText, so only the last failure found is visible.
        dgNivelesSaldo.Rows(Fila).ErrorText = ""
        Dim Resultado As Boolean = True

        ' The blank entry row at the bottom is skipped and counts as valid.
        If Not dgNivelesSaldo.Rows(Fila).IsNewRow Then
            ' Comprobar que la referencia, el artículo, la talla y el color existen
            Dim DatosArticulo As New clsDatosArticulo
            ' The row Tag holds the article number, and the search uses the row's own size and
            ' colour. NArticulo comes back as zero or less when nothing matches exactly.
            DatosArticulo.CargarDatosDesdeColumna(dgNivelesSaldo.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgNivelesSaldo(cTallaNivelesSaldo.Name, Fila).Value, dgNivelesSaldo(cColorNivelesSaldo.Name, Fila).Value, "", "", "", "", "", False, "", "")

            If DatosArticulo.NArticulo <= 0 Then
                'Comprobar si existe el articulo y no tiene combinación
                DatosArticulo.CargarDatosDesdeColumna(dgNivelesSaldo.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")
                If DatosArticulo.NArticulo > 0 Then
                    ' Si existe el articulo y no tiene combinación, comprobamos talla y colore solo por si
                    ' tiene la medida mal
                    If clsDatosArticulo.ExisteCombinacion(dgNivelesSaldo.Rows(Fila).Tag, dgNivelesSaldo(cTallaNivelesSaldo.Name, Fila).Value, dgNivelesSaldo(cColorNivelesSaldo.Name, Fila).Value) Then
                        dgNivelesSaldo.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
                        Resultado = False
                    Else
                        dgNivelesSaldo.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
                        Resultado = False
                    End If
                Else
                    ' Es que no existe
                    dgNivelesSaldo.Rows(Fila).ErrorText = "No se ha especificado un articulo o no existe."
                    Resultado = False
                End If
            Else
                ' Existe el artículo pero no la combinación de talla y color
                If Not clsDatosArticulo.ExisteCombinacion(dgNivelesSaldo.Rows(Fila).Tag, dgNivelesSaldo(cTallaNivelesSaldo.Name, Fila).Value, dgNivelesSaldo(cColorNivelesSaldo.Name, Fila).Value) Then
                    dgNivelesSaldo.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
                    Resultado = False
                Else
                    ' Si existe al artículo y la combinación, comprobamos si el nivel de saldo ya ha sido introducido
                    Dim repite As Boolean = False
                    ' Every other row is compared by its level value, formatted through
                    ' ExtraeCampo as "dd/MM/yy". The row's own index is excluded so it cannot
                    ' match itself.
                    For Each fr As DataGridViewRow In dgNivelesSaldo.Rows
                        If Fila <> fr.Index And ExtraeCampo(dgNivelesSaldo.Rows(Fila).Cells(cNivelSaldo.Name).Value, "", "dd/MM/yy") = ExtraeCampo(fr.Cells(cNivelSaldo.Name).Value, "", "dd/MM/yy") Then
                            repite = True
                            Exit For
                        End If
                    Next
                    If repite Then
                        dgNivelesSaldo.Rows(Fila).ErrorText = "Ya se ha introducido este nivel de saldo."
                        Resultado = False
                        ' Returning here skips the tooltips and the empty-level check below, so
                        ' the duplicate message stays shown.
                        Return Resultado
                    End If

                    ' Tooltips with article, size and colour information are set only once
                    ' article, combination and uniqueness have all passed.
                    dgNivelesSaldo.Rows(Fila).Cells(cReferenciaNivelesSaldo.Name).ToolTipText = DatosArticulo.InformacionArticulo
                    dgNivelesSaldo.Rows(Fila).Cells(cArticuloNivelesSaldo.Name).ToolTipText = DatosArticulo.InformacionArticulo
                    dgNivelesSaldo.Rows(Fila).Cells(cTallaNivelesSaldo.Name).ToolTipText = DatosArticulo.InformacionTallas
                    dgNivelesSaldo.Rows(Fila).Cells(cColorNivelesSaldo.Name).ToolTipText = DatosArticulo.InformacionColores
                End If
            End If
            ' This check runs after every branch, so a missing level replaces any earlier message,
            ' except after the duplicate early return.
            If CStr(dgNivelesSaldo(cNivelSaldo.Index, Fila).Value) = "" Then
                dgNivelesSaldo.Rows(Fila).ErrorText = "Debe especificar el nivel de saldo."
                Resultado = False
            End If
        End If
        Return Resultado
    End Function

    ''' <summary>
    ''' Handler with no body: entering a cell in this grid does nothing.
    ''' </summary>
    Private Sub dgNivelesSaldo_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgNivelesSaldo.CellEnter

    End Sub

#Region "Asignar AutoCompletion a las celdas del DataGrid"
    ''' <summary>
    ''' Because the event is handled, the grid does not show its default error dialog for values it
    ''' cannot convert.
    ''' </summary>
    Private Sub dgNivelesSaldo_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgNivelesSaldo.DataError
        e.Cancel = False            ' No mostramos ningún error
    End Sub

    ''' <summary>
    ''' The column of the first selected cell decides which autocomplete list the text editor gets.
    ''' Reference and name lists are global. The size and colour lists are loaded for the article
    ''' number in that row's Tag. So a row's article must be set before its size or colour lists can
    ''' be filled.
    ''' </summary>
    Private Sub dgNivelesSaldo_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgNivelesSaldo.EditingControlShowing
        If dgNivelesSaldo.SelectedCells.Count > 0 Then
            Select Case dgNivelesSaldo.Columns(dgNivelesSaldo.SelectedCells(0).ColumnIndex).Name
                Case cReferenciaNivelesSaldo.Name
                    EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                    Dim Referencias As DataTable = clsDatosArticulo.CargarTablaReferenciasArticulos(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, Referencias)

                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cArticuloNivelesSaldo.Name
                    EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                    Dim NombresArticulos As DataTable = clsDatosArticulo.CargarTablaNombresArticulos(False)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, NombresArticulos)

                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cTallaNivelesSaldo.Name
                    EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                    Dim VistaTablaTallas As DataTable = clsDatosArticulo.CargarTablaTallas(dgNivelesSaldo.Rows(dgNivelesSaldo.SelectedCells(0).RowIndex).Tag)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, VistaTablaTallas)

                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
                Case cColorNivelesSaldo.Name
                    EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                    Dim VistaTablaColores As DataTable = clsDatosArticulo.CargarTablaColores(dgNivelesSaldo.Rows(dgNivelesSaldo.SelectedCells(0).RowIndex).Tag)
                    GenerarAutoCompleteSourceTextBox(EditingControlTexto, VistaTablaColores)

                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The validation result is not used to set e.Cancel, so the user can still leave the row. The
    ''' problem is shown only through the row's ErrorText.
    ''' </summary>
    Private Sub dgNivelesSaldo_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgNivelesSaldo.RowValidating

        ' Comprobamos que los datos estan bien
        ValidarDatosFilaNivelesSaldo(e.RowIndex)
    End Sub
#End Region

    ' Añade una nueva fila después de la ultima fila seleccionada
    Private Function NuevaFilaNivelesSaldo() As Integer
        ' Rows.Add places the new row at the end, before the entry row, and returns its index.
        Dim NuevoIndice As Integer = dgNivelesSaldo.Rows.Add()
        ' Si hay una fila seleccionada, la nueva se coloca en su posición
        If dgNivelesSaldo.SelectedRows.Count = 1 Then

            ' When exactly one row is selected, a row based on the just-added one is inserted at
            ' the selected row's position. This pushes the selected row and the added row down one
            ' place each. Example: data rows 0 to 4 with row 2 selected; Add returns 5; the insert
            ' goes at 2, the selected row moves to 3 and the added row to 6; RemoveAt(6) drops it;
            ' the result is 3 - 1 = 2, the inserted row.
            dgNivelesSaldo.Rows.InsertCopy(NuevoIndice, dgNivelesSaldo.SelectedRows(0).Index)
            ' Borramos la fila que se crea al final de las filas
            dgNivelesSaldo.Rows.RemoveAt(NuevoIndice + 1)
            NuevoIndice = dgNivelesSaldo.SelectedRows(0).Index - 1
        End If
        Return NuevoIndice
    End Function

    Private Sub btnEliminarNivelSaldo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarNivelSaldo.Click
        ' With nothing selected, the user gets a message and nothing is removed.
        If dgNivelesSaldo.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' If the first row holds "OK" and is among the selected rows, the whole deletion is
        ' refused, not just that row.
        For Each Fila As DataGridViewRow In dgNivelesSaldo.SelectedRows
            If Fila.Cells(cNivelSaldo.Name).Value = "OK" And Fila.Index = 0 Then
                MsgBox("Atención: No se puede eliminar el estado OK", MsgBoxStyle.Information)
                Exit Sub
            End If
        Next
        ' Rows are taken one at a time from SelectedRows(0) because removing a row changes the
        ' selection collection.
        While dgNivelesSaldo.SelectedRows.Count > 0
            If Not dgNivelesSaldo.SelectedRows(0).IsNewRow Then
                ' Si la fila seleccionada no es la fila extra (para introducir datos) se borra
                dgNivelesSaldo.Rows.Remove(dgNivelesSaldo.SelectedRows(0))
            Else
                ' The entry row cannot be removed, so it is deselected instead; otherwise the loop
                ' would never end.
                dgNivelesSaldo.SelectedRows(0).Selected = False
            End If
        End While
    End Sub
#End Region
    ''' <summary>
    ''' Clears the supplier shown in the detail panel and the supplier cell of the selected phase
    ''' row. The code goes in the cell's Tag and the name in its Value, the same places
    ''' CambioProceso reads back.
    ''' </summary>
    Private Sub btnQuitarProveedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitarProveedor.Click
        txtNProveedor.Text = ""
        lbProveedor.Text = ""
        dgFasesProceso(cProveedor.Index, dgFasesProceso.SelectedCells(0).RowIndex).Value = ""
        dgFasesProceso(cProveedor.Index, dgFasesProceso.SelectedCells(0).RowIndex).Tag = ""
    End Sub

    Private Sub btnBuscarProveedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarProveedor.Click
        Dim Buscar As New dlgBuscador()

        Buscar.TipoBuscador = dlgBuscador.Buscadores.Proveedores
        Buscar.Owner = Me
        Buscar.Cargar = True
        Buscar.ShowDialog()
        ' An empty Codigo means the dialog closed without a choice, so nothing changes.
        If Not Buscar.Codigo = "" Then
            txtNProveedor.Text = Buscar.Codigo
            lbProveedor.Text = Buscar.Nombre
            ' The text boxes are filled even when no phase row is selected; the grid cell is
            ' written only when one is.
            If dgFasesProceso.SelectedCells.Count > 0 Then
                dgFasesProceso(cProveedor.Index, dgFasesProceso.SelectedCells(0).RowIndex).Value = Buscar.Nombre
                dgFasesProceso(cProveedor.Index, dgFasesProceso.SelectedCells(0).RowIndex).Tag = Buscar.Codigo
            End If
        End If
    End Sub
#Region "Proceso seleccionado"
    Private Sub dgFasesProceso_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgFasesProceso.SelectionChanged
        ' BloqueoProceso stops the phase change from running, so the save-then-show steps in
        ' CambioProceso are skipped while it is set.
        If BloqueoProceso Then Exit Sub
        If dgFasesProceso.SelectedCells.Count > 0 Then
            ' The phase row's Tag is passed as the process number.
            CambioProceso(FilaArticuloSeleccionado, dgFasesProceso.Rows(dgFasesProceso.SelectedCells(0).RowIndex).Tag)
        End If
    End Sub


    ''' <summary>
    ''' Sets the detail panel to match the selected phase's type. EXTERNO shows the supplier fields
    ''' and hides the machines tab. INTERNO hides the supplier and shows the tab only when machine
    ''' connection is on. REVISION hides both. A type matching none of these changes neither panel
    ''' nor tab.
    ''' </summary>
    Private Sub CambioProceso(ByVal IDLinea As Integer, ByVal NProceso As Integer)
        If dgFasesProceso.SelectedCells.Count > 0 Then
            gbDetalleProceso.Visible = True
            If dgFasesProceso(cTipoProceso.Index, dgFasesProceso.SelectedCells(0).RowIndex).Value = "EXTERNO" Then
                TableLayoutPanel2.Visible = True
                txtNProveedor.Text = dgFasesProceso(cProveedor.Index, dgFasesProceso.SelectedCells(0).RowIndex).Tag
                lbProveedor.Text = dgFasesProceso(cProveedor.Index, dgFasesProceso.SelectedCells(0).RowIndex).Value

                If TabControl2.Contains(tpMaquinas) Then
                    TabControl2.TabPages.Remove(tpMaquinas)
                End If
            ElseIf dgFasesProceso(cTipoProceso.Index, dgFasesProceso.SelectedCells(0).RowIndex).Value = "INTERNO" Then
                TableLayoutPanel2.Visible = False
                txtNProveedor.Text = ""
                lbProveedor.Text = ""
                If dgFasesProceso(cConexionMaquinas.Index, dgFasesProceso.SelectedCells(0).RowIndex).Value Then
                    ' No existe la pestaña de las maquinas, se añade
                    If Not TabControl2.Contains(tpMaquinas) Then TabControl2.TabPages.Insert(1, tpMaquinas)
                    ' Si utiliza las unidades por molde, permite especificarlas
                    If dgFasesProceso(cEspecificarUnidadesMolde.Index, dgFasesProceso.SelectedCells(0).RowIndex).Value Then
                        ' The per-mould quantity column is shown only for phases that specify
                        ' units per mould. btnBuscarMaquina uses the same flag to decide whether
                        ' to ask for a quantity.
                        cCantidadMolde.Visible = True
                    Else
                        cCantidadMolde.Visible = False
                    End If
                Else
                    ' Existe la pestaña y no se utiliza la conexion con las maquinas, se elimina
                    If TabControl2.Contains(tpMaquinas) Then TabControl2.TabPages.Remove(tpMaquinas)
                End If
            ElseIf dgFasesProceso(cTipoProceso.Index, dgFasesProceso.SelectedCells(0).RowIndex).Value = "REVISION" Then
                TableLayoutPanel2.Visible = False
                txtNProveedor.Text = ""
                lbProveedor.Text = ""

                If TabControl2.Contains(tpMaquinas) Then
                    TabControl2.TabPages.Remove(tpMaquinas)
                End If
            End If
        Else
            ' With no phase row selected, the detail group is hidden, but the save and show steps
            ' below still run.
            gbDetalleProceso.Visible = False
        End If
        ' The order matters: NProcesoSeleccionado still holds the previous phase here, so the
        ' parameters and machines on screen are stored under that phase. Updating it first would
        ' store them under the newly selected phase.
        GuardarParametros(IDLinea, NProcesoSeleccionado)
        GuardarMaquinas(IDLinea, NProcesoSeleccionado)
        ' Guardamos el ultimo proceso visitado
        NProcesoSeleccionado = NProceso
        ' The new phase's data is loaded only after the previous phase has been stored, and only
        ' after NProcesoSeleccionado has been updated.
        MostrarParametros(IDLinea, NProceso)
        MostrarMaquinas(IDLinea, NProceso)
    End Sub
#End Region

    Private Sub btnModificarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarArticulo.Click
        If dgArticulos.SelectedCells.Count > 0 Then
            ' The dialog starts with the selected article row's current template, article, size,
            ' colour, quantity and measure.
            Dim SeleccionPlantilla As New dlgSeleccionPlantillaProduccion
            SeleccionPlantilla.NPlantillaProduccion = dgArticulos(cPlantilla.Index, dgArticulos.SelectedCells(0).RowIndex).Value
            SeleccionPlantilla.NArticulo = dgArticulos.Rows(dgArticulos.SelectedCells(0).RowIndex).Tag
            SeleccionPlantilla.Talla = dgArticulos(cTalla.Index, dgArticulos.SelectedCells(0).RowIndex).Value
            SeleccionPlantilla.Color = dgArticulos(cColor.Index, dgArticulos.SelectedCells(0).RowIndex).Value
            SeleccionPlantilla.Cantidad = dgArticulos(cCantidad.Index, dgArticulos.SelectedCells(0).RowIndex).Value
            SeleccionPlantilla.Medida = dgArticulos(CMedida.Index, dgArticulos.SelectedCells(0).RowIndex).Value
            SeleccionPlantilla.Owner = Me
            SeleccionPlantilla.ShowDialog()
            If SeleccionPlantilla.OK Then
                Dim DatosArticulos As New clsDatosArticulo
                ' The chosen article combination is loaded here only to read its CantidadMedida
                ' for the quantity to produce.
                DatosArticulos.CargarDatosDesdeColumna(SeleccionPlantilla.NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, SeleccionPlantilla.Talla, SeleccionPlantilla.Color, SeleccionPlantilla.Medida, "", "", "", "", False, "", "")
                ' This comparison runs before cPlantilla is updated below. A different template is
                ' loaded at once; the same template is reloaded only if the user confirms.
                If SeleccionPlantilla.NPlantillaProduccion <> dgArticulos(cPlantilla.Index, dgArticulos.SelectedCells(0).RowIndex).Value Then
                    CargarPlantilla(dgArticulos.SelectedCells(0).RowIndex, SeleccionPlantilla.NPlantillaProduccion, SeleccionPlantilla.NArticulo, SeleccionPlantilla.Talla, SeleccionPlantilla.Color, SeleccionPlantilla.Cantidad)
                Else
                    If MsgBox("¿Desea volver a cargar la plantilla de producción del artículo actual?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                        CargarPlantilla(dgArticulos.SelectedCells(0).RowIndex, SeleccionPlantilla.NPlantillaProduccion, SeleccionPlantilla.NArticulo, SeleccionPlantilla.Talla, SeleccionPlantilla.Color, SeleccionPlantilla.Cantidad)
                    End If
                End If
                dgArticulos(cCantidad.Index, dgArticulos.SelectedCells(0).RowIndex).Value = SeleccionPlantilla.Cantidad
                dgArticulos(CMedida.Index, dgArticulos.SelectedCells(0).RowIndex).Value = SeleccionPlantilla.Medida

                dgArticulos(cCantidadMedida.Index, dgArticulos.SelectedCells(0).RowIndex).Value = DatosArticulos.CantidadMedida
                ' Quantity to produce is the quantity per measure times the chosen quantity, e.g.
                ' a CantidadMedida of 12 with a Cantidad of 5 gives 60.
                dgArticulos(cCantidadProducir.Index, dgArticulos.SelectedCells(0).RowIndex).Value = DatosArticulos.CantidadMedida * SeleccionPlantilla.Cantidad
                dgArticulos(cPlantilla.Index, dgArticulos.SelectedCells(0).RowIndex).Value = SeleccionPlantilla.NPlantillaProduccion
            End If
        Else
            MsgBox("Atención: Debe seleccionar un artículo", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub txtNProveedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNProveedor.KeyDown
        ' Pressing Enter with a supplier code loads that supplier; with an empty box it opens the
        ' supplier search instead.
        If e.KeyCode = Keys.Enter Then
            If txtNProveedor.Text <> "" Then
                CargarDatosProveedor()

            Else
                btnBuscarProveedor.PerformClick()
            End If
        End If
    End Sub

    Private Sub dgParametros_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgParametros.DataError
        e.Cancel = False
    End Sub
    Private Sub btnBuscarMaquina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarMaquina.Click
        ' Machines belong to an article line of the order, so at least one article row is needed
        ' first.
        If dgArticulos.Rows.Count = 0 Then
            MsgBox("Atención: Debe añadir un artículo a la orden", MsgBoxStyle.Information)
        Else
            Dim dlgMaq As New dlgMaquinas
            dlgMaq.Owner = Me
            dlgMaq.ShowDialog()
            ' NMaquina stays 0 when no machine was picked in the dialog.
            If dlgMaq.NMaquina <> 0 Then
                If dgFasesProceso.SelectedCells.Count > 0 Then
                    ' Phases with units per mould ask for the piece count, and cancelling that
                    ' dialog adds nothing. Other phases record 1.
                    If dgFasesProceso(cEspecificarUnidadesMolde.Index, dgFasesProceso.SelectedCells(0).RowIndex).Value Then
                        Dim dlgCantidad As New dlgPiezasMolde
                        dlgCantidad.Owner = Me
                        dlgCantidad.ShowDialog()

                        If dlgCantidad.DialogResult = System.Windows.Forms.DialogResult.OK Then
                            Dim Maq As New clsMaquina(dlgMaq.NMaquina)
                            dgMaquinas.Rows.Add(dlgMaq.NMaquina, Maq.Nombre, dlgCantidad.Cantidad)
                            ' Each machine is written to both the visible grid and the order's
                            ' data table, keyed by the current article line and phase. This lets
                            ' the two stay in step and lets btnEliminarMaquina find the row again.
                            Orden.dtDetalleMaquinasArticulo.AddDetalleMaquinasArticuloOrdenRow(FilaArticuloSeleccionado, NProcesoSeleccionado, dlgMaq.NMaquina, Maq.Nombre, dlgCantidad.Cantidad)
                        End If
                    Else
                        Dim Maq As New clsMaquina(dlgMaq.NMaquina)
                        dgMaquinas.Rows.Add(dlgMaq.NMaquina, Maq.Nombre, 1)
                        Orden.dtDetalleMaquinasArticulo.AddDetalleMaquinasArticuloOrdenRow(FilaArticuloSeleccionado, NProcesoSeleccionado, dlgMaq.NMaquina, Maq.Nombre, 1)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub btnEliminarMaquina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarMaquina.Click
        If dgMaquinas.SelectedRows.Count = 1 Then
            ' The filter picks the order's machine rows for the current article line, the current
            ' phase and the selected machine number. These are the same keys used when the machine
            ' was added.
            Dim Dv As New DataView(Orden.dtDetalleMaquinasArticulo, "IdLineaArticulo='" & FilaArticuloSeleccionado & "' and NProceso='" & NProcesoSeleccionado & "' and NMaquina='" & dgMaquinas.SelectedRows(0).Cells(0).Value & "'", "", DataViewRowState.CurrentRows)
            ' Only the first matching data row is deleted, so a machine added twice to the same
            ' phase keeps its other row in the table.
            If Dv.ToTable.Rows.Count > 0 Then Dv.Delete(0)
            ' The grid row is removed even when no data row matched the filter.
            dgMaquinas.Rows.Remove(dgMaquinas.SelectedRows(0))
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim dlgImprimir As New dlgTipoImpresionOrdenes
        dlgImprimir.Owner = Me
        dlgImprimir.ShowDialog()
        ' Printing goes ahead only when the dialog reports ok, using the layout chosen in it for
        ' this order's summary.
        If dlgImprimir.ok Then
            clsOrdenProduccion.ImprimirResumen(Orden.NOrden, dlgImprimir.NDiseño, True, True, Nothing)
        End If

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Dim dlgImprimir As New dlgTipoImpresionOrdenes
        dlgImprimir.Owner = Me
        dlgImprimir.ShowDialog()
        ' Same flow as the summary print, but it prints the order's parameters and raw materials.
        If dlgImprimir.ok Then
            clsOrdenProduccion.ImprimirParametrosMateriasPrimas(Orden.NOrden, dlgImprimir.NDiseño, True, True, Nothing)
        End If
    End Sub

    Private Function ValidarDatosFilaArticulo(ByVal Fila As Integer) As Boolean
        dgArticulos.Rows(Fila).ErrorText = ""
        Dim Resultado As Boolean = True

        ' Lot checks apply only when ModuloControlLotes is set. Then a lot-controlled article row
        ' needs a lot number; otherwise every row passes.
        If ModuloControlLotes Then
            If dgArticulos(cControlarLotes.Index, Fila).Value And CStr(dgArticulos(cNLote.Index, Fila).Value) = "" Then
                dgArticulos.Rows(Fila).ErrorText = "Debe especificar el lote."

                Resultado = False
            End If
        End If
        Return Resultado
    End Function
    Private Sub dgArticulos_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgArticulos.RowValidating
        ' As with the other grids, the result is not used to cancel, so the row can be left with
        ' its error shown.
        ValidarDatosFilaArticulo(e.RowIndex)
    End Sub
    Private Sub dgArticulos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgArticulos.EditingControlShowing
        ' Asociamos el formato que debe de tener cada celda para introducir sus datos
        If dgArticulos.SelectedCells.Count > 0 Then
            ' Only the lot-number column gets the extra TextChanged handler; other columns edit
            ' without it.
            Select Case dgArticulos.Columns(dgArticulos.SelectedCells(0).ColumnIndex).Name
                Case cNLote.Name
                    EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)

                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            End Select
        End If
    End Sub

    Private Sub dgMateriasPrimasArticulos_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgMateriasPrimasArticulos.RowValidating
        ValidarDatosFilaMateriasPrimas(e.RowIndex)
    End Sub

    Private Function ValidarDatosFilaMateriasPrimas(ByVal Fila As Integer) As Boolean
        dgMateriasPrimasArticulos.Rows(Fila).ErrorText = ""
        Dim Resultado As Boolean = True
        ' Under lot control, a raw material cannot be both lot-controlled and consumed
        ' automatically. A row with both flags set gets an error.
        If ModuloControlLotes Then
            If dgMateriasPrimasArticulos(cConsumoAutomatico.Index, Fila).Value And dgMateriasPrimasArticulos(cControlarLotesMP.Index, Fila).Value Then
                dgMateriasPrimasArticulos.Rows(Fila).ErrorText = "No se puede marcar esta materia prima como consumo automático porque tiene control de lotes"
                Resultado = False
            End If
        End If
        Return Resultado
    End Function
End Class
