''' <summary>
''' Shows statistics for one production order, driven by the public NOrden, which must be set before
''' the form loads. Load builds Orden from it and fills the article combo. Each selection change
''' then fills the next level: article, then size, then colour. The chosen combination gives the
''' order line's IDLinea, which drives the grids of produced units and per-process hours. Selecting
''' a process row fills the operator and machine grids, and the operator detail column opens a modal
''' dialog for that operator. Every filter reads Orden's in-memory tables, apart from the
''' state-change query and the clsOrdenProduccion listing calls.
''' </summary>
Public Class frmEstadisticasOrdenProduccion
    ''' <summary>
    ''' Read in Load for the label and for Orden, and passed unchanged to every query and to the
    ''' detail dialog.
    ''' </summary>
    Public NOrden As String
    ''' <summary>
    ''' Created once in Load; its dtDetalleArticulos and dtDetalleProcesos are the source for every
    ''' combo and for the process grid.
    ''' </summary>
    Dim Orden As clsOrdenProduccion

    Private Sub frmEstadisticasOrdenProduccion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The grids show only their designer columns, so extra DataTable columns such as IDs stay
        ' hidden.
        dgCantidadesProducidas.AutoGenerateColumns = False
        dgProcesos.AutoGenerateColumns = False

        dgOperarios.AutoGenerateColumns = False
        dgMaquinas.AutoGenerateColumns = False

        lbNOrden.Text = NOrden
        Orden = New clsOrdenProduccion(NOrden)

        Dim dt As DataTable
        Dim dv As DataView
        dv = New DataView(Orden.dtDetalleArticulos)

        ' The distinct projection gives one row per article, even when the order holds several
        ' size and colour lines for it.
        dt = dv.ToTable(True, "NArticulo", "Referencia", "Articulo")

        Dim dtLista As DataTable
        dtLista = New DataTable
        dtLista.Columns.Add(New DataColumn("NArticulo", GetType(Integer)))
        dtLista.Columns.Add(New DataColumn("Articulo", GetType(String)))

        For Each dr As DataRow In dt.Rows
            ' The display text joins reference and name; for example, "R1" and "Shirt" become "R1
            ' - Shirt". NArticulo stays the combo value.
            dtLista.Rows.Add(dr("NArticulo"), dr("Referencia") & " - " & dr("Articulo"))
        Next

        cbArticulo.ValueMember = "NArticulo"
        cbArticulo.DisplayMember = "Articulo"
        ' The members are set before DataSource, so SelectedValue already returns NArticulo when
        ' binding raises SelectedIndexChanged.
        cbArticulo.DataSource = dtLista

        ' Forcing index 0 starts the cascade. An order with no article lines leaves every combo
        ' and grid empty.
        If cbArticulo.Items.Count > 0 Then
            cbArticulo.SelectedIndex = 0
        End If

    End Sub

    Private Sub frmEstadisticasOrdenProduccion_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Runs on every resize and removes the title-bar buttons, so btnCerrar is the way to close
        ' the form.
        Me.ControlBox = False
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub cbArticulo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbArticulo.SelectedIndexChanged
        ' SelectedValue is converted to Integer implicitly. Filling the sizes then fills the
        ' colours and the grids.
        ActualizarTallas(cbArticulo.SelectedValue)
    End Sub
    ''' <summary>
    ''' The article number is compared as a quoted literal, so 15 gives the filter NArticulo='15'.
    ''' Selecting the first distinct size raises cbTalla's handler, which loads the colours.
    ''' </summary>
    Private Sub ActualizarTallas(ByVal NArticulo As Integer)
        Dim dv As DataView
        dv = New DataView(Orden.dtDetalleArticulos, "NArticulo='" & NArticulo & "'", "", DataViewRowState.CurrentRows)

        Dim dt As DataTable
        dt = dv.ToTable(True, "Talla")

        cbTalla.ValueMember = "Talla"
        cbTalla.DisplayMember = "Talla"
        cbTalla.DataSource = dt

        If cbTalla.Items.Count > 0 Then
            cbTalla.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' The size passes through SqlStr before it goes inside the quoted filter. The colours are
    ''' distinct within that article and size.
    ''' </summary>
    Private Sub ActualizarColores(ByVal NArticulo As Integer, ByVal Talla As String)
        Dim dv As DataView
        dv = New DataView(Orden.dtDetalleArticulos, "NArticulo='" & NArticulo & "' AND Talla='" & SqlStr(Talla) & "'", "", DataViewRowState.CurrentRows)

        Dim dt As DataTable
        dt = dv.ToTable(True, "Color")

        cbColor.ValueMember = "Color"
        cbColor.DisplayMember = "Color"
        cbColor.DataSource = dt

        If cbColor.Items.Count > 0 Then
            cbColor.SelectedIndex = 0
        End If
    End Sub
    Private Sub cbTalla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTalla.SelectedIndexChanged
        ' While a combo is being rebound its index can be -1, so the refresh is skipped until both
        ' article and size have a selection.
        If cbArticulo.SelectedIndex >= 0 Then
            If cbTalla.SelectedIndex >= 0 Then
                ActualizarColores(cbArticulo.SelectedValue, cbTalla.SelectedValue)
            End If
        End If
    End Sub
    Private Sub cbColor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbColor.SelectedIndexChanged
        If cbArticulo.SelectedIndex >= 0 Then
            If cbTalla.SelectedIndex >= 0 Then
                If cbColor.SelectedIndex >= 0 Then
                    ' Filling dgProcesos here raises its SelectionChanged, which refreshes the
                    ' operator and machine grids.
                    ActualizarDatosCombinacion(cbArticulo.SelectedValue, cbTalla.SelectedValue, cbColor.SelectedValue)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Takes the first detail line matching article, size and colour. Its IDLinea keys the unit
    ''' summary, the process list and the state-change history.
    ''' </summary>
    Private Sub ActualizarDatosCombinacion(ByVal NArticulo As Integer, ByVal Talla As String, ByVal Color As String)

        Dim dv As DataView
        dv = New DataView(Orden.dtDetalleArticulos, "NArticulo='" & NArticulo & "' AND Talla='" & SqlStr(Talla) & "' AND Color='" & SqlStr(Color) & "'", "", DataViewRowState.CurrentRows)
        If dv.Count > 0 Then
            Dim drv As DataRowView
            drv = dv.Item(0)

            Dim dt As DataTable
            dt = clsOrdenProduccion.ObtenerListadoResumenUnidades(NOrden, drv("IDLinea"))
            dgCantidadesProducidas.DataSource = dt

            lbUnidades.Text = drv("Cantidad") & " " & drv("NMedida")
            lbUnidadesProducir.Text = drv("CantidadProducir")

            Dim dtProcesosResumen As DataTable
            ' Processes of the line are sorted by OrdenProceso. ToTable copies them, so the Tiempo
            ' column and the total row added below leave Orden.dtDetalleProcesos untouched.
            dtProcesosResumen = New DataView(Orden.dtDetalleProcesos, "IDLineaArticulo='" & drv("IDLinea") & "'", "OrdenProceso", DataViewRowState.CurrentRows).ToTable()

            Dim dtCambioEstado As DataTable
            dtCambioEstado = New DataTable

            dtProcesosResumen.Columns.Add(New DataColumn("Tiempo", GetType(Decimal)))

            ' Ordering by Fecha within each process is required, because the loop below pairs each
            ' start row with the next later row.
            ConsultaSQL("select NProceso,Estado,Fecha from RegistroCambioEstadoProceso where  NOrden = '" & SqlStr(NOrden) & "' AND IDLineaArticulo='" & drv("IDLinea") & "' " & _
                        "ORDER BY NProceso, Fecha", dtCambioEstado, -1)

            Dim dvCambioEstado As DataView
            dvCambioEstado = New DataView(dtCambioEstado)

            For Each drProceso As DataRow In dtProcesosResumen.Rows

                ' One view is reused, and its filter moves to the current process.
                dvCambioEstado.RowFilter = "NProceso='" & drProceso("NProceso") & "'"
                drProceso("Tiempo") = 0
                If dvCambioEstado.Count > 0 Then
                    ' An interval opens at the first Estado 1 row and closes at the next row with
                    ' any other state. Repeated Estado 1 rows while it is open are ignored. Whole
                    ' minutes are divided by 60 to give hours. For example, 1 at 08:00, 2 at
                    ' 09:30, 1 at 10:00 and 3 at 10:45 give 90/60 + 45/60 = 2.25.
                    Dim TiemposRealizado As Boolean = False
                    Dim FechaInicioEjecicion As DateTime
                    For Each drvProcesos As DataRowView In dvCambioEstado
                        If drvProcesos("Estado") = 1 And Not TiemposRealizado Then

                            TiemposRealizado = True
                            FechaInicioEjecicion = drvProcesos("Fecha")

                        ElseIf TiemposRealizado And drvProcesos("Estado") <> 1 Then
                            TiemposRealizado = False
                            drProceso("Tiempo") += DateDiff(DateInterval.Minute, FechaInicioEjecicion, drvProcesos("Fecha")) / 60

                        End If
                    Next

                    ' An interval still open is counted up to Now, so a running process shows more
                    ' hours on each refresh.
                    If TiemposRealizado Then
                        drProceso("Tiempo") += DateDiff(DateInterval.Minute, FechaInicioEjecicion, Now) / 60
                    End If

                End If
            Next

            ' The total row uses NProceso 0. Its sum is computed before the row is added, so the
            ' total does not count itself.
            Dim drResumen As DataRow
            drResumen = dtProcesosResumen.NewRow
            drResumen("NPRoceso") = 0
            drResumen("Proceso") = "Total Procesos"
            drResumen("Tiempo") = ExtraeCampo(dtProcesosResumen.Compute("SUM(Tiempo)", ""), 0, "dd/MM/yy")
            dtProcesosResumen.Rows.Add(drResumen)

            dgProcesos.DataSource = dtProcesosResumen

            If dgProcesos.Rows.Count > 0 Then
                ' Colours the last row, which holds the total only because that row is appended
                ' after the data rows.
                dgProcesos.Rows(dgProcesos.Rows.Count - 1).DefaultCellStyle.BackColor = System.Drawing.Color.LightSteelBlue
            End If
        Else
            ' With no matching line the process and unit grids are emptied. The operator and
            ' machine grids keep their last content.
            Dim dtVacioProcesos As DataTable
            dtVacioProcesos = New DataTable

            Dim dtVacioUnidades As DataTable
            dtVacioUnidades = New DataTable

            dgProcesos.DataSource = dtVacioProcesos
            dgCantidadesProducidas.DataSource = dtVacioUnidades

        End If

    End Sub

    Private Sub dgProcesos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgProcesos.CellContentClick

    End Sub

    Private Sub dgProcesos_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgProcesos.SelectionChanged
        If dgProcesos.SelectedRows.Count > 0 Then
            ' Selecting the total row passes NProceso 0 to the lookup.
            ActualizarDatosProceso(cbArticulo.SelectedValue, cbTalla.SelectedValue, cbColor.SelectedValue, dgProcesos.SelectedRows(0).DataBoundItem("NProceso"))
        End If
    End Sub

    ''' <summary>
    ''' Finds IDLinea again from the three combos, then loads the operator and machine lists for
    ''' that process. Each list gets an appended total row, which is highlighted.
    ''' </summary>
    Private Sub ActualizarDatosProceso(ByVal NArticulo As Integer, ByVal Talla As String, ByVal Color As String, ByVal NProceso As Integer)

        Dim dv As DataView
        dv = New DataView(Orden.dtDetalleArticulos, "NArticulo='" & NArticulo & "' AND Talla='" & SqlStr(Talla) & "' AND Color='" & SqlStr(Color) & "'", "", DataViewRowState.CurrentRows)
        If dv.Count > 0 Then

            Dim drv As DataRowView
            drv = dv.Item(0)

            Dim dtOperariosProceso As DataTable
            dtOperariosProceso = clsOrdenProduccion.ObtenerListadoOperariosProcesoAgrupado(NOrden, drv("IDLinea"), NProceso)

            Dim dtMaquinasProceso As DataTable
            dtMaquinasProceso = clsOrdenProduccion.ObtenerListadoRendimientosMaquinasProceso(NOrden, drv("IDLinea"), NProceso)

            Dim drOperariosResumen As DataRow
            drOperariosResumen = dtOperariosProceso.NewRow
            drOperariosResumen("NOperario") = 0
            drOperariosResumen("Operario") = "Total Operarios"
            ' Summed before the total row is added. The total row's NOperario of 0 lets the click
            ' handler tell it apart.
            drOperariosResumen("Tiempo") = ExtraeCampo(dtOperariosProceso.Compute("SUM(Tiempo)", ""), 0, "dd/MM/yy")
            dtOperariosProceso.Rows.Add(drOperariosResumen)
            dgOperarios.DataSource = dtOperariosProceso

            If dgOperarios.Rows.Count > 0 Then
                dgOperarios.Rows(dgOperarios.Rows.Count - 1).DefaultCellStyle.BackColor = System.Drawing.Color.LightSteelBlue
            End If

            Dim drMaquinasResumen As DataRow
            drMaquinasResumen = dtMaquinasProceso.NewRow
            drMaquinasResumen("NMaquina") = 0
            drMaquinasResumen("NombreMaquina") = "Total Máquinas"
            drMaquinasResumen("TiempoMarcha") = ExtraeCampo(dtMaquinasProceso.Compute("SUM(TiempoMarcha)", ""), 0, "dd/MM/yy")
            drMaquinasResumen("TiempoParo") = ExtraeCampo(dtMaquinasProceso.Compute("SUM(TiempoParo)", ""), 0, "dd/MM/yy")
            ' Yield is run time over total time, so 6 h running and 2 h stopped give 75. No stop
            ' time gives 100, and no run time gives 0, which also avoids dividing by zero.
            If drMaquinasResumen("TiempoMarcha") > 0 Then
                If drMaquinasResumen("TiempoParo") > 0 Then
                    drMaquinasResumen("Rendimiento") = drMaquinasResumen("TiempoMarcha") / (drMaquinasResumen("TiempoMarcha") + drMaquinasResumen("TiempoParo")) * 100
                Else
                    drMaquinasResumen("Rendimiento") = 100
                End If
            Else
                drMaquinasResumen("Rendimiento") = 0
            End If
            dtMaquinasProceso.Rows.Add(drMaquinasResumen)
            dgMaquinas.DataSource = dtMaquinasProceso
            If dgMaquinas.Rows.Count > 0 Then
                dgMaquinas.Rows(dgMaquinas.Rows.Count - 1).DefaultCellStyle.BackColor = System.Drawing.Color.LightSteelBlue
            End If
        Else
            ' Without a matching line both grids are unbound rather than shown empty.
            dgOperarios.DataSource = Nothing
            dgMaquinas.DataSource = Nothing
        End If

    End Sub

    Private Sub dgOperarios_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgOperarios.CellClick
        ' Reacts only to the detail column and ignores the header row, whose index is -1.
        If e.ColumnIndex = cDetalleOperario.Index And e.RowIndex >= 0 Then
            ' Excludes the total row, whose NOperario is 0.
            If dgOperarios.Rows(e.RowIndex).DataBoundItem("NOperario") > 0 Then
                Dim dvLineaArticulo As DataView
                dvLineaArticulo = New DataView(Orden.dtDetalleArticulos, "NArticulo='" & cbArticulo.SelectedValue & "' AND Talla='" & SqlStr(cbTalla.SelectedValue) & "' AND Color='" & SqlStr(cbColor.SelectedValue) & "'", "", DataViewRowState.CurrentRows)

                If dvLineaArticulo.Count > 0 Then
                    Dim drLineaArticulo As DataRowView
                    drLineaArticulo = dvLineaArticulo.Item(0)

                    Dim dlgDetalle As New dlgDetalleEstadisticasOperario
                    dlgDetalle.NOrden = NOrden
                    dlgDetalle.IDLineaArticulo = drLineaArticulo("IDLinea")
                    ' The process comes from the row currently selected in dgProcesos, and the
                    ' dialog opens modally and is owned by this form.
                    dlgDetalle.NProceso = dgProcesos.SelectedRows(0).DataBoundItem("NProceso")
                    dlgDetalle.NOperario = dgOperarios.Rows(e.RowIndex).DataBoundItem("NOperario")
                    dlgDetalle.Owner = Me
                    dlgDetalle.ShowDialog()
                End If

            End If
        End If
    End Sub

    Private Sub dgOperarios_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgOperarios.CellContentClick

    End Sub
End Class
