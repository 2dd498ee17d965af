' Shows and keeps current a summary grid for a production order. ActualizarDatosControles copies
' the order header into labels and adds one grid row per article line and balance level. It then
' adds one column per distinct process, tagged "NProceso/type", and greys out cells whose process
' is not defined for that row's line. After that it fills the unit counts through
' ActualizarUnidades and starts the timer, which repeats only that count step. ObtenerDatosProceso
' both answers whether a process applies to a line and loads the form's per-process fields as it
' does so. ConsumoMP records raw-material consumption entered in a dialog.
Imports System.Windows.Forms
Partial Public Class frmDatosOrdenProduccion
    Inherits System.Windows.Forms.Form

    Private Sub ActualizarDatosControles()
        lbNOrden.Text = Orden.NOrden
        lbFecha.Text = Orden.FechaOrden
        lbFechaFinalizacion.Text = Orden.FechaFinalizacion
        lbDescripcion.Text = Orden.Descripcion
        lbNCliente.Text = Orden.NCliente
        lbCliente.Text = Orden.Cliente
        CargarEstadoOrden()
        dgResumen.Rows.Clear()
        For Each Row As dsAplicacion.DetalleArticulosOrdenRow In Orden.dtDetalleArticulos
            ' Each article line gets one grid row per level returned here; AsignarDatosFilaTabla
            ' fills article details only on the level -1 row, so the rows for other levels show
            ' just their level.
            For Each RowSaldo As DataRow In clsOrdenProduccion.ObtenerTodosNivelesSaldoLineaArticulo(NOrden, Row.IDLinea, True).Rows
                Dim NFila As Integer = dgResumen.Rows.Add
                AsignarDatosFilaTabla(Row, dgResumen.Rows(NFila), RowSaldo("Nivel"), RowSaldo("NNivel"))
            Next
        Next
        ''Crear las Columnas que son los Procesos
        Dim Ctrl As DataGridViewTextBoxColumn
        Dim dtProcesos As DataTable = New DataTable
        ' ToTable(True, ...) keeps distinct combinations of the three columns, so a process listed
        ' for several lines yields a single grid column.
        dtProcesos = New DataView(Orden.dtDetalleProcesos).ToTable(True, "Proceso", "NProceso", "TipoProceso")
        For Each Row As DataRow In dtProcesos.Rows
            Ctrl = New DataGridViewTextBoxColumn
            Ctrl.HeaderText = Row("Proceso")
            Dim TipoProceso As String = ""
            ' Type codes 0, 1 and 2 map to INT, EXT and REV. Any other code leaves the suffix
            ' empty (tag "5/"), and ActualizarUnidades then writes nothing to that column's cells.
            Select Case Row("TipoProceso")
                Case 0
                    TipoProceso = "INT"
                Case 1
                    TipoProceso = "EXT"
                Case 2
                    TipoProceso = "REV"
            End Select
            ' The tag is the only link between a column and its process, e.g. "12/EXT";
            ' ActualizarUnidades splits it on "/" for number and type. Designer columns have no
            ' tag, and VB compares Nothing equal to "", so they fail the Tag <> "" tests.
            Ctrl.Tag = Row("NProceso") & "/" & TipoProceso
            Ctrl.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Ctrl.DefaultCellStyle.BackColor = Color.PaleTurquoise
            Ctrl.SortMode = DataGridViewColumnSortMode.NotSortable
            Ctrl.Width = 110
            dgResumen.Columns.Add(Ctrl)
        Next
        ''Ocultar los procesos que no pertenecen a la línea de artículo
        For Each Fila As DataGridViewRow In dgResumen.Rows
            For Each Col As DataGridViewTextBoxColumn In dgResumen.Columns
                If Col.Tag <> "" Then
                    ' False means the order has no process detail for this line and process
                    ' number. LightGray is then the marker that ActualizarUnidades uses to skip
                    ' the cell, so the colour must not be reused for process cells that do apply.
                    If Not ObtenerDatosProceso(dgResumen(cIDLinea.Index, Fila.Index).Value, Col.Tag.ToString.Split("/")(0)) Then
                        dgResumen.Rows(Fila.Index).Cells(Col.Index).Style.BackColor = Color.LightGray
                    End If
                End If
            Next
        Next
        ''Actualizar las unidades
        ActualizarUnidades()

        ' The timer is enabled only after rows and columns exist, because each tick just rewrites
        ' cell values in the current grid.
        tmrActualizacion.Enabled = True
    End Sub

    ''' <summary>
    ''' Fills the hidden key cells (line id, level number) that later lookups read by column index.
    ''' It colours the row by level: -1 shows the article data in steel blue with a green state, 0
    ''' is salmon, any other level is orange.
    ''' </summary>
    Private Sub AsignarDatosFilaTabla(ByRef Row As dsAplicacion.DetalleArticulosOrdenRow, ByRef FilaGrid As DataGridViewRow, ByVal NivelSaldo As String, ByVal NNivel As Integer)
        FilaGrid.Cells(cNArticulo.Name).Value = Row.NArticulo
        FilaGrid.Cells(cNEstado.Name).Value = NNivel
        FilaGrid.Cells(cIDLinea.Name).Value = Row.IDLinea
        FilaGrid.Cells(cEstado.Name).Value = NivelSaldo
        Select Case NNivel
            Case -1
                FilaGrid.Cells(cReferencia.Name).Value = Row.Referencia : FilaGrid.Cells(cReferencia.Name).Style.BackColor = Color.LightSteelBlue
                FilaGrid.Cells(cArticulo.Name).Value = Row.Articulo : FilaGrid.Cells(cArticulo.Name).Style.BackColor = Color.LightSteelBlue
                FilaGrid.Cells(cColor.Name).Value = Row.Color : FilaGrid.Cells(cColor.Name).Style.BackColor = Color.LightSteelBlue
                FilaGrid.Cells(cTalla.Name).Value = Row.Talla : FilaGrid.Cells(cTalla.Name).Style.BackColor = Color.LightSteelBlue
                FilaGrid.Cells(cCantidad.Name).Value = Row.Cantidad : FilaGrid.Cells(cCantidad.Name).Style.BackColor = Color.LightSteelBlue
                FilaGrid.Cells(cMedida.Name).Value = Row.NMedida : FilaGrid.Cells(cMedida.Name).Style.BackColor = Color.LightSteelBlue
                FilaGrid.Cells(cCantidadProducir.Name).Value = Row.CantidadProducir : FilaGrid.Cells(cCantidadProducir.Name).Style.BackColor = Color.LightSteelBlue
                FilaGrid.Cells(cEstado.Name).Value = NivelSaldo
                FilaGrid.Cells(cEstado.Name).Style.BackColor = Color.LightGreen
            Case 0
                FilaGrid.Cells(cEstado.Name).Style.BackColor = Color.Salmon
            Case Else
                FilaGrid.Cells(cEstado.Name).Style.BackColor = Color.Orange
        End Select

        ''Campo Cantidad Producida
        FilaGrid.Cells(cCantidadProducida.Name).Style.BackColor = Color.LightSteelBlue
    End Sub

    ''' <summary>
    ''' Writes counts into each applicable process cell. INT cells read "pending/validated", EXT
    ''' cells read "to send/sent/received" and REV cells hold a single reviewed quantity. Columns
    ''' are visited left to right, so process order in the grid matters for EXT.
    ''' </summary>
    Private Sub ActualizarUnidades()
        Dim NLinea, NEstado, NProceso, CantidadRevisada As Integer
        Dim TipoProceso As String
        ''Actualizar las unidades
        For Each Fila As DataGridViewRow In dgResumen.Rows
            ' UltProceso holds the number of the last non-grey process column already visited in
            ' this row; it resets to 0 for every row, so an EXT process in the first position
            ' looks up process 0.
            Dim UltProceso As Integer = 0
            For Each Col As DataGridViewColumn In dgResumen.Columns
                ' Grey cells are skipped entirely, so they stay blank and never update UltProceso.
                If Col.Tag <> "" And dgResumen.Rows(Fila.Index).Cells(Col.Index).Style.BackColor <> Color.LightGray Then 'Es un Proceso
                    NProceso = CInt(Col.Tag.ToString.Split("/")(0))
                    TipoProceso = Col.Tag.ToString.Split("/")(1)
                    NLinea = dgResumen(cIDLinea.Index, Fila.Index).Value
                    NEstado = dgResumen(cNEstado.Index, Fila.Index).Value
                    If TipoProceso = "INT" Then
                        ' Level -1 counts units marked OK=1 plus those still pending validation.
                        ' Level 0 shows a fixed 0 pending and counts OK=0 units at balance level
                        ' 0. Other levels count OK=0 units at their own level, with pending units
                        ' for that level.
                        Select Case NEstado
                            Case -1
                                dgResumen(Col.Index, Fila.Index).Value = clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, NLinea, NProceso, False, -1, 0, 0, 0, Nothing, Nothing) & "/" & clsOrdenProduccion.ObtenerResumenUnidades(NOrden, NLinea, NProceso, " AND t1.OK IS NOT NULL AND t1.OK=1")
                            Case 0
                                dgResumen(Col.Index, Fila.Index).Value = "0/" & clsOrdenProduccion.ObtenerResumenUnidades(NOrden, NLinea, NProceso, " AND t1.OK IS NOT NULL AND t1.OK=0 AND t1.NivelSaldo=0")
                            Case Else
                                dgResumen(Col.Index, Fila.Index).Value = clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, NLinea, NProceso, True, NEstado, 0, 0, 0, Nothing, Nothing) & "/" & clsOrdenProduccion.ObtenerResumenUnidades(NOrden, NLinea, NProceso, " AND t1.OK IS NOT NULL AND t1.OK=0 AND t1.NivelSaldo='" & NEstado & "'")
                        End Select
                    ElseIf TipoProceso = "EXT" Then
                        Select Case NEstado
                            Case -1
                                ' Pending dispatch is units at the previous process with a nonzero
                                ' balance level minus units already on outgoing delivery notes.
                                ' For example, 100 minus 30 gives "70/30/x", while 100 minus 120
                                ' is clamped to 0 on the next line.
                                Dim UnidadesPendientesEnvio As Integer = clsOrdenProduccion.ObtenerResumenUnidades(NOrden, NLinea, UltProceso, " AND t1.NivelSaldo<>0") - clsOrdenProduccion.ObtenerUnidadesAlbaranSalida(NOrden, NLinea, NProceso)
                                dgResumen(Col.Index, Fila.Index).Value = IIf(UnidadesPendientesEnvio < 0, 0, UnidadesPendientesEnvio) & "/" & clsOrdenProduccion.ObtenerUnidadesAlbaranSalida(NOrden, NLinea, NProceso) & "/" & clsOrdenProduccion.ObtenerResumenUnidades(NOrden, NLinea, NProceso, " AND t1.OK IS NOT NULL AND t1.OK=1")
                            Case 0
                                dgResumen(Col.Index, Fila.Index).Value = "0/0/" & clsOrdenProduccion.ObtenerResumenUnidades(NOrden, NLinea, NProceso, " AND t1.OK IS NOT NULL AND t1.OK=0 AND t1.NivelSaldo=0")
                            Case Else
                                dgResumen(Col.Index, Fila.Index).Value = "0/0/" & clsOrdenProduccion.ObtenerResumenUnidades(NOrden, NLinea, NProceso, " AND t1.OK IS NOT NULL AND t1.OK=0 AND t1.NivelSaldo='" & NEstado & "'")
                        End Select
                    ElseIf TipoProceso = "REV" Then
                        ' Only the first row's Cantidad is used; a missing or null value becomes 0
                        ' through ExtraeCampo's default.
                        If clsOrdenProduccion.ObtenerResumenUnidadesRevisadas(NOrden, NLinea, NProceso, NEstado).Rows.Count > 0 Then
                            CantidadRevisada = ExtraeCampo(clsOrdenProduccion.ObtenerResumenUnidadesRevisadas(NOrden, NLinea, NProceso, NEstado).Rows(0)("Cantidad"), 0, "dd/MM/yy")
                        Else
                            CantidadRevisada = 0
                        End If
                        dgResumen(Col.Index, Fila.Index).Value = CantidadRevisada
                    End If
                    UltProceso = NProceso
                ElseIf Col.Index = cCantidadProducida.Index Then
                    NLinea = dgResumen(cIDLinea.Index, Fila.Index).Value
                    dgResumen(cCantidadProducida.Index, Fila.Index).Value = clsOrdenProduccion.ObtenerCantidadProducida(NOrden, NLinea, dgResumen(cNEstado.Index, Fila.Index).Value)
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Each tick refreshes counts only; new lines or processes added to the order appear only after
    ''' ActualizarDatosControles runs again.
    ''' </summary>
    Private Sub tmrActualizacion_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrActualizacion.Tick
        ActualizarUnidades()
    End Sub

    ''' <summary>
    ''' Opens the consumption dialog for one article line. If the user confirms, each material with
    ''' a positive quantity is stored under consecutive indices, then lots and the main window's
    ''' consumption list are refreshed.
    ''' </summary>
    Private Sub ConsumoMP(ByVal IDLinea As Integer)
        Dim DlgConsumoMP As New dlgEntregaRecepcionConsumoMP
        DlgConsumoMP.Owner = Me
        DlgConsumoMP.Accion = TipoCapturaEntradaSalida.SalidaEntrega
        DlgConsumoMP.NOrden = NOrden
        DlgConsumoMP.IDLinea = IDLinea
        DlgConsumoMP.ConsumoMateriaPrima = Orden.ConsumoMateriaPrima
        DlgConsumoMP.ValidacionOficina = True
        DlgConsumoMP.ShowDialog()
        If DlgConsumoMP.Ok Then
            ' Indices start from the value AsignarIndiceConsumoMP returns and rise by one per
            ' stored row. If it returns 5 and three materials have quantities, they are stored as
            ' 5, 6 and 7.
            Dim IndiceMP As Integer = clsOrdenProduccion.AsignarIndiceConsumoMP(NOrden, IDLinea, Nothing) ''Obtener el índice inicial
            ''REcorrer las Materias Primas del cuadro de diálogo y almacenar las que se hayan consumido
            For Each Row As DataRow In DlgConsumoMP.dtMateriasPrimas.Rows
                ' Rows with zero, negative or empty quantity are skipped and do not use up an
                ' index.
                If ExtraeCampo(Row("Cantidad"), 0, "dd/MM/yy") > 0 Then
                    clsOrdenProduccion.InsertarNuevoConsumoMateriaPrima(NOrden, IDLinea, IndiceMP, ExtraeCampo(Row("NMateriaPrima"), "", "dd/MM/yy"), ExtraeCampo(Row("Color"), "", "dd/MM/yy"), ExtraeCampo(Row("NLote"), "", "dd/MM/yy"), ExtraeCampo(Row("Cantidad"), 0, "dd/MM/yy"), NOperarioActual, ExtraeCampo(Row("NAlmacen"), "", "dd/MM/yy"), ExtraeCampo(Row("NPasillo"), "", "dd/MM/yy"), ExtraeCampo(Row("Hilera"), "", "dd/MM/yy"), ExtraeCampo(Row("Altura"), "", "dd/MM/yy"), Nothing)
                    IndiceMP += 1
                End If
            Next
            ''Actualizar los Lotes
            clsOrdenProduccion.ActualizarNLote(NOrden, IDLinea)
            ''Actualizar los consumos de Materia Prima en la ventana principal
            CargarConsumosMP()
        End If
        ' ShowDialog does not dispose the form, and dtMateriasPrimas has to be read before this
        ' call.
        DlgConsumoMP.Dispose()
    End Sub

    ''' <summary>
    ''' Returns True when the order defines this process for the line, and copies that process's
    ''' settings into the form's fields. The article fields are set on every call, even when the
    ''' result is False.
    ''' </summary>
    Private Function ObtenerDatosProceso(ByVal IDLinea As Integer, ByVal NProceso As Integer) As Boolean
        Dim dtTemporal As New DataTable
        dtTemporal = Orden.ObtenerDatosLineaArticulo(IDLinea)
        ' Precondition: IDLinea must exist in the order, because Rows.Item(0) throws on an empty
        ' result.
        Me.Referencia = dtTemporal.Rows.Item(0).Item("Referencia")
        Me.NArticulo = dtTemporal.Rows.Item(0).Item("NArticulo")
        Me.Articulo = dtTemporal.Rows.Item(0).Item("Articulo")
        Me.TallaArt = dtTemporal.Rows.Item(0).Item("Talla")
        Me.ColorArt = dtTemporal.Rows.Item(0).Item("Color")
        Me.NLote = dtTemporal.Rows.Item(0).Item("NLote")
        ' dtTemporal is reused for the query result. When no process row matches, Proceso keeps
        ' its value from the previous call.
        ConsultaSQL("SELECT * FROM ProcesosProduccion WHERE Codigo='" & NProceso & "'", dtTemporal, -1)
        If dtTemporal.Rows.Count > 0 Then
            Me.Proceso = ExtraeCampo(dtTemporal.Rows(0)("Nombre"), "", "dd/MM/yy")
        End If
        ' Only the first matching detail row is used if several share the process and line.
        dtTemporal = New DataView(Orden.dtDetalleProcesos, "NProceso=" & NProceso & " and idLineaArticulo=" & IDLinea, "", DataViewRowState.CurrentRows).ToTable
        If dtTemporal.Rows.Count > 0 Then
            Dim Row As DataRow = dtTemporal.Rows(0)
            Me.NLinea = IDLinea
            Me.IDProceso = NProceso
            Me.Creacion = ExtraeCampo(Row.Item("Creacion"), False, "dd/MM/yy")
            Me.Validacion = ExtraeCampo(Row.Item("Validacion"), False, "dd/MM/yy")
            Me.Envasado1 = ExtraeCampo(Row.Item("Envase1"), False, "dd/MM/yy")
            Me.Envasado2 = ExtraeCampo(Row.Item("Envase2"), False, "dd/MM/yy")
            Me.Envasado3 = ExtraeCampo(Row.Item("Envase3"), False, "dd/MM/yy")
            Me.Finalizacion = ExtraeCampo(Row.Item("Finalizacion"), False, "dd/MM/yy")
            ' Unnamed containers default to "Envase 1", "Envase 2" and "Envase 3" so that a label
            ' always exists.
            Me.NombreEnvase1 = ExtraeCampo(Row.Item("NomEnvase1"), "Envase 1", "dd/MM/yy")
            Me.NombreEnvase2 = ExtraeCampo(Row.Item("NomEnvase2"), "Envase 2", "dd/MM/yy")
            Me.NombreEnvase3 = ExtraeCampo(Row.Item("NomEnvase3"), "Envase 3", "dd/MM/yy")
            Me.EnvasadoAutomatico1 = ExtraeCampo(Row.Item("CreacionAutomaticaEnvase1"), False, "dd/MM/yy")
            Me.EnvasadoAutomatico2 = ExtraeCampo(Row.Item("CreacionAutomaticaEnvase2"), False, "dd/MM/yy")
            Me.EnvasadoAutomatico3 = ExtraeCampo(Row.Item("CreacionAutomaticaEnvase3"), False, "dd/MM/yy")
            Me.CantidadAutomaticaEnvase1 = ExtraeCampo(Row.Item("CantidadAutomaticaEnvase1"), 0, "dd/MM/yy")
            Me.CantidadAutomaticaEnvase2 = ExtraeCampo(Row.Item("CantidadAutomaticaEnvase2"), 0, "dd/MM/yy")
            Me.CantidadAutomaticaEnvase3 = ExtraeCampo(Row.Item("CantidadAutomaticaEnvase3"), 0, "dd/MM/yy")

            ' Each labelling flag is True when at least one labelling row exists for this line,
            ' process and label type; types 1 to 3 match the containers and type 0 is the unit
            ' label.
            Me.EtiquetadoEnvase1 = IIf((New DataView(Orden.dtDetalleEtiquetadoOrden, "IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "' AND TipoEtiqueta='1'", "", DataViewRowState.CurrentRows).ToTable.Rows.Count > 0), True, False)
            Me.EtiquetadoEnvase2 = IIf((New DataView(Orden.dtDetalleEtiquetadoOrden, "IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "' AND TipoEtiqueta='2'", "", DataViewRowState.CurrentRows).ToTable.Rows.Count > 0), True, False)
            Me.EtiquetadoEnvase3 = IIf((New DataView(Orden.dtDetalleEtiquetadoOrden, "IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "' AND TipoEtiqueta='3'", "", DataViewRowState.CurrentRows).ToTable.Rows.Count > 0), True, False)
            Me.EtiquetadoUnidad = IIf((New DataView(Orden.dtDetalleEtiquetadoOrden, "IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "' AND TipoEtiqueta='0'", "", DataViewRowState.CurrentRows).ToTable.Rows.Count > 0), True, False)

            Me.TipoEnvasadoProcesosAnteriores = clsOrdenProduccion.ObtenerUltimoTipoEnvasadoProcesosAnteriores(NOrden, IDLinea, NProceso)
            Me.TipoProceso = ExtraeCampo(Row.Item("TipoProceso"), 0, "dd/MM/yy")
            Me.NProveedor = ExtraeCampo(Row.Item("NProveedor"), "", "dd/MM/yy")

            Return True
        End If
        Return False
    End Function

End Class
