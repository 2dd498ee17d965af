' Switches the production-order form between browsing and editing, and moves data between the
' shared Orden object and the controls. Nuevo, Cancelar and Guardar call Habilitar to set the
' mode, then rebuild Orden and call ActualizarDatosControles to refill the header fields, the
' article and documentation grids, and the grids that depend on the selected article.
' MostrarProcesos filters the order's process table by article line and sets up the detail panel
' from the first process found. Guardar checks every article row, and each article's balance-level
' and raw-material rows, before copying the controls back into Orden, saving it and reloading it.
Imports ClasesBD
Partial Public Class frmDetalleOrdenProduccion
    Inherits Form
#Region "Declaraciones"

#End Region

#Region "Procedimientos"

    ''' <summary>
    ''' With activo True the form is in editing mode: the input controls open up and the toolbar
    ''' buttons flip. Modify and print depend on whether Orden already has a number. The descriptive
    ''' article and raw-material columns stay read-only in both modes.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)
        btnNuevo.Enabled = Not activo
        ' An empty NOrdenModificando means the order has not been saved, so there is nothing to
        ' modify or print.
        If Orden.NOrdenModificando <> "" Then
            ' An archived order can never be modified, even while browsing; otherwise the button
            ' follows the browsing state.
            btnModificar.Enabled = IIf(Orden.Archivado, False, Not activo)
            btnImprimir.Enabled = Not activo
        Else
            btnModificar.Enabled = False
            btnImprimir.Enabled = False
        End If
        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnCerrar.Enabled = Not activo

        If activo Then
            ' While editing, a click selects a single cell so it can be edited, and a whole row is
            ' selected only from its header; while browsing, any click selects the full row.
            dgMaquinas.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            dgFasesProceso.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            dgMateriasPrimasArticulos.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            dgNivelesSaldo.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        Else
            dgMaquinas.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            dgFasesProceso.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            dgMateriasPrimasArticulos.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            dgNivelesSaldo.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End If

        cbSerie.Enabled = activo
        dtFecha.Enabled = activo
        dtFechaFinalizacion.Enabled = activo
        txtNCliente.ReadOnly = Not activo
        txtDescripcion.ReadOnly = Not activo
        txtObservaciones.ReadOnly = Not activo
        btnBuscarCliente.Enabled = activo
        btnQuitarCliente.Enabled = activo

        dgMateriasPrimasArticulos.ReadOnly = Not activo
        dgNivelesSaldo.ReadOnly = Not activo

        dgFasesProceso.ReadOnly = Not activo
        cCantidadProducir.ReadOnly = True
        ' Any exception raised while setting cValor is swallowed, so the remaining controls are
        ' still updated.
        Try
            cValor.ReadOnly = Not activo
        Catch

        End Try
        txtDescripcionDocumento.ReadOnly = Not activo
        btnAñadirDocumento.Enabled = activo
        btnBuscarDocumento.Enabled = activo
        btnEliminarDocumento.Enabled = activo

        btnAñadirArticulo.Enabled = activo
        btnModificarArticulo.Enabled = activo
        dgArticulos.ReadOnly = Not activo
        cReferencia.ReadOnly = True
        cArticulo.ReadOnly = True
        cTalla.ReadOnly = True
        cColor.ReadOnly = True
        CMedida.ReadOnly = True
        cCantidad.ReadOnly = True
        cCantidadProducir.ReadOnly = True

        For Each Fila As DataGridViewRow In dgArticulos.Rows
            ' The lot-number cell is made editable row by row, only where that row's
            ' cControlarLotes value is true. This check does not depend on activo.
            If Fila.Cells(cControlarLotes.Name).Value Then
                Fila.Cells(cNLote.Name).ReadOnly = False
            Else
                Fila.Cells(cNLote.Name).ReadOnly = True
            End If
        Next

        cTipoProceso.ReadOnly = True
        btnBuscarProveedor.Enabled = activo
        btnQuitarProveedor.Enabled = activo
        txtNProveedor.ReadOnly = Not activo

        btnBuscarMaquina.Enabled = activo
        btnEliminarMaquina.Enabled = activo

        btnEliminarMateriaPrima.Enabled = activo
        btnBuscarMateriaPrima.Enabled = activo

        cReferenciaMPA.ReadOnly = True
        cMateriaPrimaMPA.ReadOnly = True
        cUnidadMPA.ReadOnly = True
        cCantidadRealMPA.ReadOnly = True

        Panel7.Enabled = activo
    End Sub
    Private Sub ActualizarDatosControles()
        ' If the order's series is not in the list, for example a hidden series, it is added to the
        ' list. The first series is shown only for an order without a series.
        cbSerie.SelectedIndex = cbSerie.FindStringExact(Orden.SerieOrden)
        ' Items.Add returns the index of the new item, so the added series is selected in the same
        ' step.
        If cbSerie.SelectedIndex < 0 And Orden.SerieOrden <> "" Then cbSerie.SelectedIndex = cbSerie.Items.Add(Orden.SerieOrden)
        If cbSerie.SelectedIndex < 0 And cbSerie.Items.Count > 0 Then
            cbSerie.SelectedIndex = 0
        End If
        dtFecha.Value = Orden.FechaOrden
        dtFechaFinalizacion.Value = Orden.FechaFinalizacion
        ' Mid from position 2 drops the first character of the order number, so "X00042" is shown
        ' as "00042".
        lbCodigo.Text = Mid(Orden.NOrden, 2)
        txtDescripcion.Text = Orden.Descripcion
        txtObservaciones.Text = Orden.Observaciones
        txtNCliente.Text = Orden.NCliente
        lbCliente.Text = Orden.Cliente

        ' The archived label takes precedence over Estado. An Estado outside the three listed
        ' cases leaves lbEstado as it was.
        If Orden.Archivado Then
            lbEstado.Text = "ARCHIVADO"
            lbEstado.BackColor = Color.LightSteelBlue
        Else
            Select Case Orden.Estado
                Case clsOrdenProduccion.EstadosOrden.PENDIENTE
                    lbEstado.Text = "PENDIENTE"
                    lbEstado.BackColor = Color.Salmon
                Case clsOrdenProduccion.EstadosOrden.FABRICANDO
                    lbEstado.Text = "FABRICANDO"
                    lbEstado.BackColor = Color.LightYellow
                Case clsOrdenProduccion.EstadosOrden.FINALIZADA
                    lbEstado.Text = "FINALIZADA"
                    lbEstado.BackColor = Color.LightGreen
            End Select
        End If


        ' Any value other than PorLinea, including an unset one, selects the grouped consumption
        ' option.
        Select Case Orden.ConsumoMateriaPrima
            Case clsOrdenProduccion.ConsumosMateriaPrima.PorLinea
                rbConsumoPorLinea.Checked = True
            Case Else
                rbConsumoAgrupado.Checked = True
        End Select


        dgArticulos.Rows.Clear()
        ' Bloqueo stays True while the rows are added. ValidarDatosFilaArticulo runs on each row,
        ' so error marks are present as soon as the order loads.
        Bloqueo = True
        For Each DtFila In Orden.dtDetalleArticulos
            Dim NFilaTabla As Integer = dgArticulos.Rows.Add
            AsignarDatosFilaTabla(DtFila, dgArticulos.Rows(NFilaTabla))
            ValidarDatosFilaArticulo(NFilaTabla)
        Next
        Bloqueo = False

        dgDocumentacion.Rows.Clear()
        For Each DtFila In Orden.dtDetalleDocumentacion
            Dim NFilaDocumentacion As Integer = dgDocumentacion.Rows.Add
            ' The document content goes in the row Tag and the extension in the name cell's Tag,
            ' so each grid row carries everything needed for that document.
            dgDocumentacion.Rows(NFilaDocumentacion).Tag = DtFila.Documento
            dgDocumentacion(cNombreDocumentacion.Index, NFilaDocumentacion).Value = DtFila.NombreDocumento
            dgDocumentacion(cNombreDocumentacion.Index, NFilaDocumentacion).Tag = DtFila.Extension
            dgDocumentacion(cDescripcionDocumentacion.Index, NFilaDocumentacion).Value = DtFila.Descripcion
        Next

        ' The selection is reset to 0, which MostrarProcesos receives as "0". The filter
        ' IDLineaArticulo=0 is therefore applied rather than skipped.
        FilaArticuloSeleccionado = 0
        NProcesoSeleccionado = 0
        MostrarMateriasPrimas(FilaArticuloSeleccionado)
        MostrarProcesos(FilaArticuloSeleccionado)
        MostrarNivelesSaldo(FilaArticuloSeleccionado)

    End Sub
    ''' <summary>
    ''' Rebuilds dgFasesProceso for one article line. IDLinea is concatenated into the filter
    ''' without quotes, so it must be numeric text. An empty IDLinea leaves the grid empty.
    ''' </summary>
    Private Sub MostrarProcesos(ByVal IDLinea As String)
        dgFasesProceso.Rows.Clear()
        dgFasesProceso.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.AutoSizeToFirstHeader
        Dim TipoProceso As String = "INTERNO"
        If IDLinea <> "" Then
            dgFasesProceso.Rows.Clear()
            ' The CurrentRows view leaves out rows marked deleted. ToTable copies the filtered
            ' rows so they can be iterated.
            Dim dtWDetalleProcesos As New DataView(Orden.dtDetalleProcesos, "IDLineaArticulo=" & IDLinea, "", DataViewRowState.CurrentRows)
            Dim dtDetalleProcesos As DataTable = dtWDetalleProcesos.ToTable()
            For Each FilaDetalleProcesos As DataRow In dtDetalleProcesos.Rows
                If FilaDetalleProcesos.RowState <> DataRowState.Deleted Then
                    Dim NFilaFase As Integer = dgFasesProceso.Rows.Add
                    dgFasesProceso.Rows(NFilaFase).HeaderCell.Value = FilaDetalleProcesos("Proceso")
                    dgFasesProceso.Rows(NFilaFase).Tag = FilaDetalleProcesos("NProceso")
                    ' Type codes 0, 1 and 2 map to labels. Any other code keeps the label of the
                    ' previous row, or INTERNO for the first row; for example, types 1 then 5 both
                    ' show EXTERNO.
                    Select Case ExtraeCampo(FilaDetalleProcesos("TipoProceso"))
                        Case 0
                            TipoProceso = "INTERNO"
                        Case 1
                            TipoProceso = "EXTERNO"
                        Case 2
                            TipoProceso = "REVISIÓN"
                    End Select
                    dgFasesProceso(cEstadoProceso.Index, NFilaFase).Value = ExtraeCampo(FilaDetalleProcesos("Estado"))
                    dgFasesProceso(cTipoProceso.Index, NFilaFase).Value = TipoProceso
                    dgFasesProceso(cCreacion.Index, NFilaFase).Value = FilaDetalleProcesos("Creacion")
                    dgFasesProceso(cValidacion.Index, NFilaFase).Value = FilaDetalleProcesos("Validacion")
                    dgFasesProceso(cEnvase1.Index, NFilaFase).Value = FilaDetalleProcesos("Envase1")
                    dgFasesProceso(cEnvase2.Index, NFilaFase).Value = FilaDetalleProcesos("Envase2")
                    dgFasesProceso(cEnvase3.Index, NFilaFase).Value = FilaDetalleProcesos("Envase3")
                    dgFasesProceso(cFinalizacion.Index, NFilaFase).Value = FilaDetalleProcesos("Finalizacion")
                    dgFasesProceso(cProveedor.Index, NFilaFase).Value = FilaDetalleProcesos("Proveedor")
                    dgFasesProceso(cProveedor.Index, NFilaFase).Tag = FilaDetalleProcesos("NProveedor")
                    dgFasesProceso(cObservacionesProveedor.Index, NFilaFase).Value = FilaDetalleProcesos("ObservacionesProveedor")
                    dgFasesProceso(cNFilaArticulo.Index, NFilaFase).Value = IDLinea
                    ' Each container cell's Tag packs two fields as "creation/quantity" text, for
                    ' example True and 12 give "True/12". A DBNull field converts to an empty
                    ' string, so both nulls give "/".
                    dgFasesProceso(cEnvase1.Index, NFilaFase).Tag = FilaDetalleProcesos("CreacionAutomaticaEnvase1").ToString + "/" + FilaDetalleProcesos("CantidadAutomaticaEnvase1").ToString
                    dgFasesProceso(cEnvase2.Index, NFilaFase).Tag = FilaDetalleProcesos("CreacionAutomaticaEnvase2").ToString + "/" + FilaDetalleProcesos("CantidadAutomaticaEnvase2").ToString
                    dgFasesProceso(cEnvase3.Index, NFilaFase).Tag = FilaDetalleProcesos("CreacionAutomaticaEnvase3").ToString + "/" + FilaDetalleProcesos("CantidadAutomaticaEnvase3").ToString
                    ' Headers are rewritten for every row, so the container names of the last
                    ' process read are the ones shown.
                    cEnvase1.HeaderText = "Envase 1: " & FilaDetalleProcesos("NomEnvase1")
                    cEnvase2.HeaderText = "Envase 2: " & FilaDetalleProcesos("NomEnvase2")
                    cEnvase3.HeaderText = "Envase 3: " & FilaDetalleProcesos("NomEnvase3")
                    dgFasesProceso(cConexionMaquinas.Index, NFilaFase).Value = FilaDetalleProcesos("ConexionMaquinas")
                    dgFasesProceso(cEspecificarUnidadesMolde.Index, NFilaFase).Value = FilaDetalleProcesos("EspecificarUnidadesMolde")
                    dgFasesProceso(cOcultarNivelesSaldo.Index, NFilaFase).Value = FilaDetalleProcesos("OcultarNivelesSaldo")
                    dgFasesProceso(cEspecificarMotivoSaldo.Index, NFilaFase).Value = FilaDetalleProcesos("EspecificarMotivoSaldo")
                    If Not IsNothing(Orden.dtDetalleEtiquetadoOrden) Then
                        ' For each process, the labelling rows of types 0 to 3 are filtered by
                        ' article line and process number and stored as tables in the Tags of the
                        ' labelling and container-model cells. NProceso is compared as quoted
                        ' text.
                        dgFasesProceso(cEtiquetado.Index, NFilaFase).Tag = New DataView(Orden.dtDetalleEtiquetadoOrden, "IDLineaArticulo=" & IDLinea & " AND TipoEtiqueta='0' AND NProceso='" & dgFasesProceso.Rows(NFilaFase).Tag & "'", "", DataViewRowState.CurrentRows).ToTable()
                        dgFasesProceso(cModEnvase1.Index, NFilaFase).Tag = New DataView(Orden.dtDetalleEtiquetadoOrden, "IDLineaArticulo=" & IDLinea & " AND TipoEtiqueta='1' AND NProceso='" & dgFasesProceso.Rows(NFilaFase).Tag & "'", "", DataViewRowState.CurrentRows).ToTable()
                        dgFasesProceso(cModEnvase2.Index, NFilaFase).Tag = New DataView(Orden.dtDetalleEtiquetadoOrden, "IDLineaArticulo=" & IDLinea & " AND TipoEtiqueta='2' AND NProceso='" & dgFasesProceso.Rows(NFilaFase).Tag & "'", "", DataViewRowState.CurrentRows).ToTable()
                        dgFasesProceso(cModEnvase3.Index, NFilaFase).Tag = New DataView(Orden.dtDetalleEtiquetadoOrden, "IDLineaArticulo=" & IDLinea & " AND TipoEtiqueta='3' AND NProceso='" & dgFasesProceso.Rows(NFilaFase).Tag & "'", "", DataViewRowState.CurrentRows).ToTable()
                    End If
                End If
            Next
        End If
        ' Receives the type of the last process read, or INTERNO when there were none, so the
        ' visible columns follow that process.
        CambioTipoProceso(TipoProceso)
        If dgFasesProceso.Rows.Count > 0 Then
            ' The first process becomes the selected one, and its parameters and machines are
            ' shown.
            NProcesoSeleccionado = dgFasesProceso.Rows(0).Tag
            MostrarParametros(IDLinea, dgFasesProceso.Rows(0).Tag)
            MostrarMaquinas(IDLinea, dgFasesProceso.Rows(0).Tag)
            gbDetalleProceso.Visible = True
            ' External processes show the supplier panel filled from row 0 and hide the machines
            ' tab. Internal processes show the machines tab at position 1 only when the process is
            ' connected to machines.
            If dgFasesProceso(cTipoProceso.Index, 0).Value = "EXTERNO" Then
                TableLayoutPanel2.Visible = True
                txtNProveedor.Text = dgFasesProceso(cProveedor.Index, 0).Tag
                lbProveedor.Text = dgFasesProceso(cProveedor.Index, 0).Value
                If TabControl2.Contains(tpMaquinas) Then TabControl2.TabPages.Remove(tpMaquinas)
            ElseIf dgFasesProceso(cTipoProceso.Index, 0).Value = "INTERNO" Then
                TableLayoutPanel2.Visible = False
                txtNProveedor.Text = ""
                lbProveedor.Text = ""
                If dgFasesProceso(cConexionMaquinas.Index, 0).Value Then
                    If Not TabControl2.Contains(tpMaquinas) Then TabControl2.TabPages.Insert(1, tpMaquinas)

                    ' Under Mono a grid filled while hidden has no selected cell; the first row is then the one
                    ' selected, as Windows Forms selects it when the rows are added.
                    If dgFasesProceso(cEspecificarUnidadesMolde.Index, If(dgFasesProceso.SelectedCells.Count > 0, dgFasesProceso.SelectedCells(0).RowIndex, 0)).Value Then
                        cCantidadMolde.Visible = True
                    Else
                        cCantidadMolde.Visible = False
                    End If
                Else
                    If TabControl2.Contains(tpMaquinas) Then TabControl2.TabPages.Remove(tpMaquinas)
                End If
            ElseIf dgFasesProceso(cTipoProceso.Index, 0).Value = "REVISIÓN" Then
                TableLayoutPanel2.Visible = False
                txtNProveedor.Text = ""
                lbProveedor.Text = ""
                If TabControl2.Contains(tpMaquinas) Then TabControl2.TabPages.Remove(tpMaquinas)
            End If
        End If


    End Sub
    ''' <summary>
    ''' REVISIÓN hides the creation, validation, container and finalisation columns and removes the
    ''' raw-materials tab; any other type shows them again. The labelling column stays visible in
    ''' both cases. Add appends the tab at the end of TabControl1.
    ''' </summary>
    Private Sub CambioTipoProceso(ByVal TipoProceso As String)
        If TipoProceso <> "REVISIÓN" Then
            cCreacion.Visible = True
            cValidacion.Visible = True
            cEnvase1.Visible = True
            cModEnvase1.Visible = True
            cEnvase2.Visible = True
            cModEnvase2.Visible = True
            cEnvase3.Visible = True
            cModEnvase3.Visible = True
            cFinalizacion.Visible = True
            cEtiquetado.Visible = True
            cConexionMaquinas.Visible = True
            If Not TabControl1.TabPages.Contains(tpMateriasPrimas) Then
                TabControl1.TabPages.Add(tpMateriasPrimas)
            End If
        Else
            cCreacion.Visible = False
            cValidacion.Visible = False
            cEnvase1.Visible = False
            cModEnvase1.Visible = False
            cEnvase2.Visible = False
            cModEnvase2.Visible = False
            cEnvase3.Visible = False
            cModEnvase3.Visible = False
            cFinalizacion.Visible = False
            cEtiquetado.Visible = True
            cConexionMaquinas.Visible = False
            If TabControl1.TabPages.Contains(tpMateriasPrimas) Then
                TabControl1.TabPages.Remove(tpMateriasPrimas)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Resets the header and detail grids to a blank order. Orden, the client fields,
    ''' dgDocumentacion and dgNivelesSaldo are not touched here.
    ''' </summary>
    Private Sub Limpiar()
        lbCodigo.Text = ""
        dtFecha.Value = Now.Date
        dtFechaFinalizacion.Value = Now.Date
        lbEstado.Text = "PENDIENTE"
        lbEstado.BackColor = Color.FromArgb(254, 61, 61)
        txtDescripcion.Text = ""
        txtObservaciones.Text = ""
        rbConsumoAgrupado.Checked = True
        dgArticulos.Rows.Clear()
        dgParametros.Rows.Clear()
        dgMateriasPrimasArticulos.Rows.Clear()
        dgFasesProceso.Rows.Clear()
        dgMaquinas.Rows.Clear()
    End Sub
    ''' <summary>
    ''' In demo mode the rows of Ordenes are counted first, and creation stops at five: a count of 5
    ''' is refused, a count of 4 proceeds. Habilitar(True) disables modify and print whatever the
    ''' previous Orden held. A fresh clsOrdenProduccion is then loaded so its defaults fill the
    ''' controls.
    ''' </summary>
    Private Sub Nuevo()
        If versionDemo Then
            Dim dts As DataSet = New DataSet
            ConsultaSQL("Select Count(*) From Ordenes", dts)
            If dts.Tables(0).Rows.Count > 0 AndAlso ExtraeCampo(dts.Tables(0).Rows(0).Item(0)) >= 5 Then
                MsgBox("En la versión demo no es posible crear mas de cinco órdenes.", MsgBoxStyle.Information)
                Return
            End If
        End If
        Habilitar(True)
        Limpiar()
        Orden = New clsOrdenProduccion
        ActualizarDatosControles()
        cbSerie.Focus()
    End Sub
    ''' <summary>
    ''' An unsaved order is simply cleared. An existing one is reloaded by its number, which
    ''' discards every edit made since the last save.
    ''' </summary>
    Private Sub Cancelar()
        Habilitar(False)
        If Orden.NOrdenModificando = "" Then
            Limpiar()
        Else
            Orden = New clsOrdenProduccion(Orden.NOrdenModificando)
            ActualizarDatosControles()
        End If
    End Sub
    ''' <summary>
    ''' EndEdit commits the cell being edited, so its value is part of the checks and the save. A
    ''' description and at least one article row are required before any row is checked.
    ''' </summary>
    Private Sub Guardar()
        dgArticulos.EndEdit()
        If txtDescripcion.Text.Trim() = "" Then
            MsgBox("Debe especificar una descrpición.", MsgBoxStyle.Information)
            txtDescripcion.Focus()
        ElseIf dgArticulos.Rows.Count = 0 Then
            MsgBox("Aténción: No se han indicado artículos", MsgBoxStyle.Information)
            dgArticulos.Focus()
        Else
            ' ValidateChildren raises validation on the child controls, so row error texts are
            ' current before they are read.
            ValidateChildren()
            For Each Fila As DataGridViewRow In dgArticulos.Rows
                If Not Fila.IsNewRow Then
                    If Fila.ErrorText <> "" Then
                        MsgBox("Hay errores en alguna de las filas del detalle de artículos. Revise las filas marcadas con un asterisco rojo.", MsgBoxStyle.Information)
                        dgArticulos.FirstDisplayedCell = Fila.Cells(0)
                        Exit Sub
                    End If
                End If
                ' Switching to each article in turn means the balance-level and raw-material
                ' checks that follow read that article's rows.
                CambioFilaArticulo(Fila.Index)
                For Each FilaNivelesSaldo As DataGridViewRow In dgNivelesSaldo.Rows
                    If Not FilaNivelesSaldo.IsNewRow Then
                        If FilaNivelesSaldo.ErrorText <> "" Then
                            ' Selecting the failing article and its tab shows the user where the
                            ' error is before the message appears.
                            Fila.Selected = True
                            TabControl1.SelectedTab = tpNivelesSaldo
                            MsgBox("Hay errores en alguna de las filas del detalle de niveles de saldo. Revise las filas marcadas con un asterisco rojo.", MsgBoxStyle.Information)
                            Exit Sub
                        End If
                    End If
                Next
                For Each FilaMateriasPrimas As DataGridViewRow In dgMateriasPrimasArticulos.Rows
                    If Not FilaMateriasPrimas.IsNewRow Then
                        If FilaMateriasPrimas.ErrorText <> "" Then
                            Fila.Selected = True
                            TabControl1.SelectedTab = tpMateriasPrimas
                            MsgBox("Hay errores en alguna de las filas del detalle de materias primas. Revise las filas marcadas con un asterisco rojo.", MsgBoxStyle.Information)
                            Exit Sub
                        End If
                    End If
                Next
            Next

            ' The controls are copied into Orden before saving. If the save fails, the message is
            ' shown and the form stays in editing mode. If it succeeds, the order is reloaded from
            ' NOrdenModificando and the form returns to browsing.
            ActualizarDatosClase()
            Dim MensajeError As String = ""
            If Not Orden.Guardar(MensajeError) Then
                MsgBox(MensajeError, MsgBoxStyle.Information)
            Else
                Orden = New clsOrdenProduccion(Orden.NOrdenModificando)
                ActualizarDatosControles()
                Habilitar(False)
            End If
        End If
    End Sub
#End Region
End Class
