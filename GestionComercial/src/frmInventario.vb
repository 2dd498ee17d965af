''' <summary>
''' Runs a stock-count (inventory) session in a grid. It binds the warehouse location lists and the
''' filters, creates or opens a clsInventario, fills the grid from that inventory's detail table,
''' writes each edited count back and prints through one of two report classes.
''' ActualizarDatosControles sets the state label lbEstado to "", "PENDIENTE" or "FINALIZADO", and
''' Habilitar then reads that exact text to choose which buttons and columns are usable, so the
''' label must be set first. CargarTabla raises bloqueovalidacion while it fills the grid, which
''' makes CellEndEdit ignore those rows and sends any reload asked for meanwhile to Timer2. Timer1
''' keeps starting bw, whose DoWork handler refreshes the movement quantities while an inventory is
''' open.
''' </summary>
Public Class frmInventario
    ''' <summary>
    ''' Set by Nuevo, btnBuscar_Click and btnFinalizarInventario_Click, and set to Nothing by
    ''' cancelling or closing the inventory; CargarTabla does nothing while it is Nothing.
    ''' </summary>
    Private Inventario As clsInventario
    ''' <summary>
    ''' Holds the editing textbox of the cCantidad column so that CellEndEdit can detach the
    ''' TextChanged handler that EditingControlShowing attached.
    ''' </summary>
    Private EditingControlTexto As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' True only while CargarTabla is adding rows. During that time CellEndEdit returns at once and
    ''' CargarTabla hands any new reload to Timer2.
    ''' </summary>
    Dim bloqueovalidacion As Boolean

    ''' <summary>
    ''' The shortcut keys mirror the toolbar, and each key acts only when its button is both enabled
    ''' and visible, so no key can do what the state set by Habilitar forbids.
    ''' </summary>
    Private Sub frmInventario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim objeto As ToolStripButton = Nothing

        Select Case e.KeyCode
            Case Keys.F2
                objeto = btnNuevo
                If Not objeto Is Nothing Then
                    ' F2 calls Nuevo directly, so Timer1 is not stopped first as it is in
                    ' btnNuevo_Click; Nuevo restarts it anyway.
                    If objeto.Enabled And objeto.Visible Then Call Nuevo()
                End If
            Case Keys.Escape
                objeto = btnCerrar
                If Not objeto Is Nothing Then
                    ' Unlike btnCerrar_Click, Escape closes the form without stopping Timer1 and
                    ' Timer2 first.
                    If objeto.Enabled And objeto.Visible Then Call Me.Close()
                End If
            Case Keys.F5
                objeto = btnBuscar
                If Not objeto Is Nothing Then
                    If objeto.Enabled And objeto.Visible Then Call btnBuscar.PerformClick()
                End If
            Case Keys.F6
                objeto = btnImprimir
                If Not objeto Is Nothing Then
                    If objeto.Enabled And objeto.Visible Then Call btnImprimir.PerformClick()
                End If

            Case Keys.Enter
                ' Enter is left untouched in txtObservaciones; in any other control the form is
                ' passed to SendEnter.
                If Me.ActiveControl.Name = "txtObservaciones" Then
                    Exit Sub
                Else
                    Call SendEnter(Me)
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Module settings fix column visibility before anything else. Binding cbAlmacen then feeds the
    ''' pasillo → hilera → altura cascade through the SelectedIndexChanged handlers.
    ''' </summary>
    Private Sub frmInventario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call CargarConfiguracionModulos()
        Call CargarAlmacenes()

        ' Text shown in cVerMovimientos cells whose value is null; CargarTabla also writes the
        ' same literal into every row it adds.
        cVerMovimientos.DefaultCellStyle.NullValue = "Ver Movim."
        ' lbEstado is still empty here, so Habilitar takes its "" branch. The lines that follow
        ' then also disable the inventory buttons and printing, because no inventory is loaded
        ' yet.
        Call Habilitar(False)
        btnCerrarInventario.Enabled = False
        btnCancelarInventario.Enabled = False
        btnFinalizarInventario.Enabled = False
        btnImprimir.Enabled = False


    End Sub

    ''' <summary>
    ''' Reads two global module flags: the lot column appears only when lot control is on, and the
    ''' size and colour columns are hidden when moduloSinTallaColor is set.
    ''' </summary>
    Private Sub CargarConfiguracionModulos()
        'Cargamos la configuracion de los modulos
        If ModuloControlLotes Then
            Me.cNLote.Visible = True
        Else
            Me.cNLote.Visible = False
        End If
        'Cargamos la configuracion de los modulos
        If moduloSinTallaColor Then
            Me.cTalla.Visible = False
            Me.cColor.Visible = False
        Else
            Me.cTalla.Visible = True
            Me.cColor.Visible = True
        End If
    End Sub

    Private Sub CargarAlmacenes()
        Dim tabla As New DataTable
        ' NAlmacen is the value that the location filter in CargarTabla and the pasillo query in
        ' CargarPasillos both read back through SelectedValue.
        ConsultaSQL("SELECT NAlmacen,Nombre FROM Almacenes Order By NAlmacen", tabla, -1)
        Me.cbAlmacen.ValueMember = "NAlmacen"
        Me.cbAlmacen.DisplayMember = "Nombre"
        Me.cbAlmacen.DataSource = tabla

    End Sub


    Private Sub frmInventario_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The control box is removed on every resize, so the window never offers its own close
        ' button; the form closes through btnCerrar or Escape.
        Me.ControlBox = False

    End Sub

    ''' <summary>
    ''' Both timers are stopped before closing, so no pending tick starts bw or a reload against the
    ''' closing form.
    ''' </summary>
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Timer1.Enabled = False
        Timer1.Stop()
        Timer2.Enabled = False
        Timer2.Stop()
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        ' Stopping Timer1 here keeps bw from starting while the new inventory is being built;
        ' Nuevo starts Timer1 again at its end.
        Timer1.Enabled = False
        Timer1.Stop()
        Nuevo()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Modificar()
    End Sub
    ''' <summary>
    ''' Reapplies Habilitar with activo = True to whatever state lbEstado currently shows.
    ''' </summary>
    Public Sub Modificar()
        Habilitar(True)
    End Sub
    ''' <summary>
    ''' Branches on the exact text of lbEstado, and any other text leaves every control unchanged.
    ''' activo matters only in the FINALIZADO branch. There it decides whether the inventory
    ''' buttons, the count and confirm columns and the add/delete buttons are usable. A PENDIENTE
    ''' inventory is always editable, while new, search and close are disabled, so the user must
    ''' cancel, finalize or close it first. "" means no inventory is loaded, and every column is
    ''' read-only.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)
        If lbEstado.Text = "FINALIZADO" Then
            btnNuevo.Enabled = True
            btnBuscar.Enabled = True
            btnImprimir.Enabled = True
            btnCerrar.Enabled = True
            btnCancelarInventario.Enabled = activo
            btnFinalizarInventario.Enabled = activo
            btnCerrarInventario.Enabled = activo
            cCantidad.ReadOnly = Not activo
            cConfirmado.ReadOnly = Not activo
            ' The finalized view shows price, amount and the summary panel and hides the live
            ' movement columns. cStockActual is relabelled because it then holds the counted
            ' stock.
            cPrecio.Visible = True
            cImporte.Visible = True
            cMovimientos.Visible = False
            cCantidadPreparacion.Visible = False
            cVerMovimientos.Visible = False
            cStockActual.HeaderText = "Stock Inventario"
            btnAñadirRegistro.Enabled = activo
            btnEliminarRegistro.Enabled = activo
            btnEliminarPtesConfirmar.Enabled = activo
            Tabla.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            pResumen.Visible = True
        ElseIf lbEstado.Text = "PENDIENTE" Then
            btnNuevo.Enabled = False
            btnBuscar.Enabled = False
            btnImprimir.Enabled = True
            btnCerrar.Enabled = False
            btnCancelarInventario.Enabled = True
            btnFinalizarInventario.Enabled = True
            btnCerrarInventario.Enabled = True
            cCantidad.ReadOnly = False
            cConfirmado.ReadOnly = False
            cPrecio.Visible = False
            cImporte.Visible = False
            cMovimientos.Visible = True
            cCantidadPreparacion.Visible = True
            cVerMovimientos.Visible = True
            cStockActual.HeaderText = "Stock Actual"
            btnAñadirRegistro.Enabled = True
            btnEliminarRegistro.Enabled = True
            btnEliminarPtesConfirmar.Enabled = True
            ' Row-header selection lets single cells be edited while whole rows can still be
            ' picked for btnEliminarRegistro.
            Tabla.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            pResumen.Visible = False
        ElseIf lbEstado.Text = "" Then
            btnNuevo.Enabled = True
            btnBuscar.Enabled = True
            btnImprimir.Enabled = True
            btnCerrar.Enabled = True
            btnCancelarInventario.Enabled = False
            btnFinalizarInventario.Enabled = False
            btnCerrarInventario.Enabled = False
            cCantidad.ReadOnly = True
            cConfirmado.ReadOnly = True
            cPrecio.Visible = False
            cImporte.Visible = False
            cMovimientos.Visible = True
            cCantidadPreparacion.Visible = True
            cVerMovimientos.Visible = True
            cStockActual.HeaderText = "Stock Actual"
            btnAñadirRegistro.Enabled = False
            btnEliminarRegistro.Enabled = False
            btnEliminarPtesConfirmar.Enabled = False
            Tabla.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            pResumen.Visible = False
        End If
    End Sub

    Private Sub Nuevo()
        ' Only one active inventory may exist at a time, so creation stops with a message when
        ' ComprobarInventarioActivo reports one.
        If clsInventario.ComprobarInventarioActivo() Then
            MsgBox("Atención: ya existe un invenario activo, debe finalizarlo para poder crear uno nuevo", MsgBoxStyle.Information)
            Exit Sub
        End If

        btnBuscar.Enabled = True

        ' Limpiar resets lbEstado to "" before ActualizarDatosControles writes the real state of
        ' the new object.
        Limpiar()
        Me.Inventario = New clsInventario
        ActualizarDatosControles()
        ' Must come after ActualizarDatosControles, because Habilitar branches on the lbEstado
        ' text that the call sets.
        Habilitar(True)
        ' From now on each Timer1 tick starts bw for this inventory.
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Copies the header of Me.Inventario into the labels and then reloads the grid. FechaCierre is
    ''' formatted only for a finalized inventory; otherwise the label is cleared.
    ''' </summary>
    Private Sub ActualizarDatosControles()
        lbCodigo.Text = Me.Inventario.NInventario
        lbFechaApertura.Text = Format(Me.Inventario.FechaApertura, "dd/MM/yyyy HH:mm")
        If Me.Inventario.Finalizado Then
            lbFechaCierre.Text = Format(CDate(Me.Inventario.FechaCierre), "dd/MM/yyyy HH:mm")
        Else
            lbFechaCierre.Text = ""
        End If
        ' These exact strings are the ones Habilitar compares against, so changing them here would
        ' make it match no branch.
        lbEstado.Text = IIf(Me.Inventario.Finalizado, "FINALIZADO", "PENDIENTE")
        lbEstado.BackColor = IIf(Me.Inventario.Finalizado, Color.LightGreen, Color.LightSalmon)
        Call CargarTabla()

    End Sub

    ''' <summary>
    ''' Builds a SQL condition suffix from the active filters and passes it to
    ''' CargarTablaInventario, then fills the grid row by row. Each fragment starts with " AND ". An
    ''' unchecked filter leaves its variable as Nothing, which &amp; joins as empty text. Example:
    ''' with the location filter on, warehouse "1", pasillo 3 and hilera 0, the suffix is " AND
    ''' StockUbicacion.NAlmacen='1' AND StockUbicacion.NPasillo='3'".
    ''' </summary>
    Private Sub CargarTabla()
        Dim filtroalmacen As String
        Dim filtroAltura As String
        Dim filtroPasillo As String
        Dim filtroHilera As String
        Dim filtroarticulo As String
        Dim filtroFamilia As String
        Dim filtroreferencia As String
        Dim filtroconfirmado As String
        Dim consulta As String
        Dim tablaDetalle As New dsAplicacion.DetalleInventarioDataTable
        Dim fila As dsAplicacion.DetalleInventarioRow
        Dim total As Decimal

        ' chUbicacion_CheckedChanged and other handlers call this even when no inventory is open;
        ' in that case nothing is loaded.
        If IsNothing(Me.Inventario) Then Exit Sub
        ' A reload asked for while the grid is being filled is left to Timer2, which runs it once
        ' the fill ends.
        If bloqueovalidacion Then
            Timer2.Enabled = True
            Timer2.Start()
            Exit Sub
        End If
        ' Any reload still pending on Timer2 is covered by this one, so it is cancelled before
        ' the filters are read.
        Timer2.Enabled = False
        Timer2.Stop()

        ' The location filters are nested: pasillo applies only when it is > 0, hilera only when
        ' pasillo is set, and altura only when hilera is set. The value 0 is the blank first entry
        ' that the Cargar* queries add through UNION.
        If chUbicacion.Checked Then
            filtroalmacen = " AND StockUbicacion.NAlmacen='" & cbAlmacen.SelectedValue & "'"
            If cbPasillo.SelectedValue > 0 Then
                filtroPasillo = " AND StockUbicacion.NPasillo='" & cbPasillo.SelectedValue & "'"
                If cbHilera.SelectedValue > 0 Then
                    filtroHilera = " AND StockUbicacion.Hilera='" & cbHilera.SelectedValue & "'"
                    If cbAltura.SelectedValue > 0 Then
                        filtroAltura = " AND StockUbicacion.Altura='" & cbAltura.SelectedValue & "'"
                    End If
                End If
            End If
        End If
        If chArticulo.Checked Then
            ' Reference and name are both matched as substrings, with quotes doubled. An empty box
            ' gives LIKE '%%', which matches any non-null value.
            filtroreferencia = " AND Articulos.Referencia LIKE '%" & Replace(txtReferencia.Text, "'", "''") & "%'"
            filtroarticulo = " AND Articulos.Nombre LIKE '%" & Replace(txtArticulo.Text, "'", "''") & "%'"
        End If
        If ckFamilia.Checked Then
            filtroFamilia = " AND Familias.Referencia='" & Replace(lbRefFamilia.Text, "'", "''") & "' "
        End If
        ' A finalized inventory lists only confirmed rows.
        If Me.Inventario.Finalizado Then
            filtroconfirmado = " AND Confirmado=1"
        End If
        consulta = filtroalmacen & filtroPasillo & filtroHilera & filtroAltura & filtroreferencia & filtroarticulo & filtroconfirmado & filtroFamilia
        ' The grid is hidden and the progress panel shown while rows are added.
        pProgreso.Visible = True
        Me.Tabla.Visible = False

        ' The data is fetched before bloqueovalidacion is raised; only the grid fill itself runs
        ' under the lock.
        tablaDetalle = Inventario.CargarTablaInventario(consulta)
        ' Raised before Rows.Clear and the adds, so the CellEndEdit events and DoEvents-driven
        ' reloads that occur during the fill are ignored or deferred.
        bloqueovalidacion = True
        Me.Tabla.Rows.Clear()
        BarraProgreso.Value = 0
        ' Maximum equals the row count, and the guard inside the loop keeps Value from going past
        ' it.
        BarraProgreso.Maximum = tablaDetalle.Rows.Count
        For Each fila In tablaDetalle.Rows
            ' Arguments follow the grid's column order. Zero counts become empty strings so
            ' untouched cells look blank; later code turns "" back into 0 through TextoNumerico
            ' with the "0" default. Importe is PrecioCoste × CantidadActual, so 2.5 × 4 gives
            ' "10.00".
            Me.Tabla.Rows.Add(fila.Ubicacion, fila.NArticulo, fila.Referencia, fila.Articulo, fila.Talla, fila.Color, fila.NLote, _
                              fila.NMedida, fila.CantidadApertura, IIf(fila.CantidadRecuento = 0, "", fila.CantidadRecuento), _
                              IIf(fila.CantidadEnPreparacion = 0, "", fila.CantidadEnPreparacion), IIf(fila.CantidadMovimientos = 0, "", fila.CantidadMovimientos), _
                              "Ver Movim.", fila.CantidadActual, fila.Confirmado, Format(fila.PrecioCoste, ModuloComun.Aplicacion.Decimales.DecimCompra), Format(fila.PrecioCoste * fila.CantidadActual, "0.00"))
            ' Confirmed rows are painted green, the same colour CellEndEdit uses.
            If fila.Confirmado Then
                Me.Tabla.Rows(Me.Tabla.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGreen
            End If
            If BarraProgreso.Value < BarraProgreso.Maximum Then BarraProgreso.Value += 1
            ' The total adds every row's cost × current quantity; rows worth 10.00 and 3.50 show
            ' "13.50" in lbTotal.
            total += fila.PrecioCoste * fila.CantidadActual
            ' DoEvents keeps the progress bar painting, but it also lets timer ticks and filter
            ' events run mid-fill, which is why bloqueovalidacion is set.
            Application.DoEvents()
        Next
        lbTotal.Text = Format(total, "0.00")
        bloqueovalidacion = False
        pProgreso.Visible = False
        Me.Tabla.Visible = True
    End Sub

    ''' <summary>
    ''' Unchecking chUbicacion and chArticulo raises their CheckedChanged handlers, which call
    ''' CargarTabla. ckFamilia is not reset, so the family filter stays as it was.
    ''' </summary>
    Private Sub Limpiar()
        lbCodigo.Text = ""
        lbFechaApertura.Text = ""
        lbFechaCierre.Text = ""
        lbEstado.Text = ""
        lbEstado.BackColor = Color.LightYellow
        chUbicacion.Checked = False
        chArticulo.Checked = False
        Tabla.Rows.Clear()
    End Sub

    ''' <summary>
    ''' The location panel follows the checkbox, and the grid reloads immediately rather than
    ''' through Timer2.
    ''' </summary>
    Private Sub chUbicacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chUbicacion.CheckedChanged
        If chUbicacion.Checked Then
            pUbicacion.Visible = True
        Else
            pUbicacion.Visible = False
        End If
        Call CargarTabla()
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim buscador As New dlgBuscador
        buscador.TipoBuscador = dlgBuscador.Buscadores.Inventarios
        buscador.Owner = Me
        buscador.ShowDialog()

        ' An empty Codigo means the dialog closed without a choice.
        If buscador.Codigo <> "" Then
            Me.Inventario = New clsInventario(CInt(buscador.Codigo))
            ActualizarDatosControles()
            ' Habilitar(False) makes a finalized inventory read-only, but a pending one stays
            ' editable because the PENDIENTE branch ignores activo.
            Habilitar(False)
            Timer1.Enabled = True
            Timer1.Start()
        End If
    End Sub

    ''' <summary>
    ''' Only a click on the "Ver Movim." column opens the movements dialog, keyed by the row's
    ''' article, size, colour, lot and location.
    ''' </summary>
    Private Sub Tabla_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellClick
        Dim ubicacion As String()
        If e.RowIndex >= 0 Then
            If e.ColumnIndex = cVerMovimientos.Index Then
                Dim formulario As New dlgVerMovimientosInventario
                ' The location text is split on "-" into warehouse, pasillo, hilera and altura.
                ' "1-3-2-4" gives "1", "3", "2" and "4", so four parts are needed.
                ubicacion = Tabla.Item(cUbicacion.Name, e.RowIndex).Value.ToString.Split("-")
                formulario.NInventario = Me.Inventario.NInventario
                formulario.NArticulo = Tabla.Item(cNArticulo.Name, e.RowIndex).Value
                formulario.Talla = Tabla.Item(cTalla.Name, e.RowIndex).Value
                formulario.Color = Tabla.Item(cColor.Name, e.RowIndex).Value
                formulario.NLote = Tabla.Item(cNLote.Name, e.RowIndex).Value
                formulario.NAlmacen = ubicacion(0)
                formulario.NPasillo = ubicacion(1)
                formulario.Hilera = ubicacion(2)
                formulario.Altura = ubicacion(3)
                formulario.Owner = Me
                formulario.ShowDialog()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs after a count or confirm cell is edited. It checks for preparations at the location,
    ''' saves the count with clsInventario, recolours the row, recomputes the current stock in the
    ''' row's measure, and clears the movement cell.
    ''' </summary>
    Private Sub Tabla_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellEndEdit
        Dim ubicacion As String()
        Dim altura As Integer
        Dim hilera As Integer
        Dim pasillo As Integer
        Dim almacen As String
        Dim articulo As clsDatosArticulo
        Dim cantEnPreparacion As Decimal

        ' Rows added by CargarTabla also raise this event, and those are skipped.
        If bloqueovalidacion Then Exit Sub

        ' EditingControlShowing attaches a new handler every time editing starts, and the grid
        ' reuses its editing control, so the handler is removed here to stop handlers from piling
        ' up.
        If Not EditingControlTexto Is Nothing Then RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged

        If e.ColumnIndex = cCantidad.Index Or e.ColumnIndex = cConfirmado.Index Then
            ubicacion = Tabla.Item(cUbicacion.Name, e.RowIndex).Value.ToString.Split("-")
            almacen = ubicacion(0)
            ' Assigning the split strings to Integer variables converts them implicitly, so
            ' pasillo, hilera and altura must be numeric text.
            pasillo = ubicacion(1)
            hilera = ubicacion(2)
            altura = ubicacion(3)

            cantEnPreparacion = Me.Inventario.ComprobarPreparacionesEnCurso(CInt(Tabla.Item(cNArticulo.Name, e.RowIndex).Value), _
                                                                            Tabla.Item(cTalla.Name, e.RowIndex).Value, _
                                                                            Tabla.Item(cColor.Name, e.RowIndex).Value, _
                                                                            almacen, pasillo, hilera, altura)

            ' A non-zero quantity in preparation is added to the saved count, so the user is asked
            ' to confirm first.
            If cantEnPreparacion <> 0 Then
                If MsgBox("Atención: Este artículo se encuentra en preparación. Se va a sumar la cantidad en preparación al recuento de la ubicación actual. ¿Está seguro que desea continuar?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.No Then
                    ' Answering No leaves the edited cell as typed but saves nothing and keeps the
                    ' row's colour.
                    Exit Sub
                End If
            End If

            If e.ColumnIndex = cCantidad.Index Then
                ' Typing a count ticks Confirmado automatically; clearing the count does not
                ' untick it.
                If CStr(Tabla.Item(cCantidad.Index, e.RowIndex).Value) <> "" Then Tabla.Item(cConfirmado.Index, e.RowIndex).Value = True
            End If

            ' The stored count is the typed count plus the quantity in preparation: typing 8 with
            ' 2 in preparation stores 10. An empty cell reads as "0" and stores just the
            ' preparation quantity.
            Inventario.ActualizarCantidadRecuento(CInt(Tabla.Item(cNArticulo.Name, e.RowIndex).Value), _
                                                  Tabla.Item(cUbicacion.Name, e.RowIndex).Value, _
                                                  Tabla.Item(cTalla.Name, e.RowIndex).Value, _
                                                  Tabla.Item(cColor.Name, e.RowIndex).Value, _
                                                  Tabla.Item(cNLote.Name, e.RowIndex).Value, _
                                                  Tabla.Item(cMedida.Name, e.RowIndex).Value, _
                                                  CDec(TextoNumerico(Tabla.Item(cCantidad.Name, e.RowIndex).Value, "0", -1, False)) + cantEnPreparacion, _
                                                  Tabla.Item(cConfirmado.Name, e.RowIndex).Value)


            ' The row turns green when confirmed and white when Confirmado is False.
            If Tabla.Item(cConfirmado.Name, e.RowIndex).Value Then
                Tabla.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightGreen
            ElseIf Tabla.Item(cConfirmado.Name, e.RowIndex).Value = False Then
                Tabla.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.White
            End If

            ' The article is loaded only to get CantidadMedida, the divisor used just below.
            articulo = New clsDatosArticulo
            articulo.CargarDatosDesdeColumna(Tabla.Item(cNArticulo.Name, e.RowIndex).Value, _
                                             clsDatosArticulo.ColumnasDatos.NArticulo, _
                                             clsDatosArticulo.TiposBusquedas.Identica, _
                                             Tabla.Item(cTalla.Name, e.RowIndex).Value, _
                                             Tabla.Item(cColor.Name, e.RowIndex).Value, _
                                             Tabla.Item(cMedida.Name, e.RowIndex).Value, _
                                             "", "", "", "", False, "", "")

            ' The stock at this location and lot is divided by CantidadMedida to express it in the
            ' row's measure: 24 units with CantidadMedida 12 show 2.
            Tabla.Item(cStockActual.Name, e.RowIndex).Value = clsDatosArticulo.StockArticulo(Tabla.Item(cNArticulo.Name, e.RowIndex).Value, _
                                                                                             Tabla.Item(cTalla.Name, e.RowIndex).Value, _
                                                                                             Tabla.Item(cColor.Name, e.RowIndex).Value, _
                                                                                             almacen, pasillo.ToString, hilera.ToString, altura.ToString, _
                                                                                             Tabla.Item(cNLote.Name, e.RowIndex).Value) / articulo.CantidadMedida

            ' For a confirmed row the count cell is overwritten with the recalculated stock. The
            ' movement cell is cleared so that bw_DoWork refills it on its next run.
            If Tabla.Item(cConfirmado.Index, e.RowIndex).Value Then Tabla.Item(cCantidad.Name, e.RowIndex).Value = Tabla.Item(cStockActual.Name, e.RowIndex).Value
            Tabla.Item(cMovimientos.Name, e.RowIndex).Value = ""

        End If
    End Sub

    Private Sub Tabla_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellValidated


    End Sub


    ''' <summary>
    ''' The numeric-format handler is attached only when the selected cell belongs to cCantidad.
    ''' </summary>
    Private Sub Tabla_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles Tabla.EditingControlShowing
        Dim nombre As String
        If Tabla.SelectedCells.Count > 0 Then
            nombre = Tabla.Columns(Tabla.SelectedCells(0).ColumnIndex).Name
            If nombre = cCantidad.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            End If
        End If
    End Sub

    Sub editingControlNum_TextChanged(sender As Object, e As EventArgs)
        ' Reformats the text as it is typed, passing 6 to FormatoTextBox.
        Call FormatoTextBox(sender, 6)
    End Sub

    Private Sub btnCancelarInventario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelarInventario.Click
        ' Once confirmed, the cancellation is carried out by CancelarInventario. The form then
        ' drops the object, clears itself and stops Timer1, because nothing is left to poll.
        If MsgBox("Atención: Se va a cancelar el inventario actual, esto implica que el stock se regularizará a fecha de apertura del inventario ¿Desea continuar con la cancelación?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
            Me.Inventario.CancelarInventario()
            Me.Inventario = Nothing
            Call Limpiar()
            ' Limpiar has just set lbEstado to "", so Habilitar takes the empty branch.
            Call Habilitar(False)
            btnImprimir.Enabled = False
            Timer1.Enabled = False
            Timer1.Stop()
        End If
    End Sub

    Private Sub btnFinalizarInventario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinalizarInventario.Click
        If MsgBox("¿Desea finalizar el inventario actual?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
            ' After FinalizarInventario the object is rebuilt from its own number. The argument is
            ' read before the field is replaced, and the fresh object gives Finalizado and
            ' FechaCierre for the labels.
            Me.Inventario.FinalizarInventario()
            Me.Inventario = New clsInventario(Me.Inventario.NInventario)
            Call ActualizarDatosControles()
            ' The inventory now shows FINALIZADO, so Habilitar(False) opens it read-only and
            ' Timer1 is stopped.
            Call Habilitar(False)
            Timer1.Enabled = False
            Timer1.Stop()
        End If
    End Sub

    Private Sub cbAlmacen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAlmacen.SelectedIndexChanged
        ' Each selection rebinds the next list down (almacén → pasillo → hilera → altura), so a
        ' change near the top resets everything below it.
        CargarPasillos()
    End Sub

    Private Sub CargarPasillos()
        Dim tabla As New DataTable
        ' The leading row (0, '') is the "no filter" choice. ORDER BY Codigo puts it first, and
        ' CargarTabla treats SelectedValue > 0 as a chosen pasillo.
        ConsultaSQL("SELECT 0 AS Codigo, '' AS NPasillo UNION SELECT DISTINCT NPasillo AS Codigo, cast(NPasillo as varchar) AS NPasillo FROM Alturas Where NAlmacen='" & cbAlmacen.SelectedValue & "' ORDER BY Codigo", tabla, -1)
        cbPasillo.ValueMember = "Codigo"
        cbPasillo.DisplayMember = "NPasillo"
        cbPasillo.DataSource = tabla

    End Sub

    Private Sub cbPasillo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPasillo.SelectedIndexChanged
        CargarHileras()
    End Sub

    Private Sub CargarHileras()

        Dim tabla As New DataTable
        ' Same pattern as CargarPasillos, limited to the selected warehouse and pasillo.
        ConsultaSQL("SELECT 0 AS Codigo, '' AS Hilera UNION SELECT DISTINCT Hilera AS Codigo, cast(Hilera as varchar) AS Hilera FROM Alturas Where NAlmacen='" & cbAlmacen.SelectedValue & "' AND NPasillo='" & cbPasillo.SelectedValue & "' ORDER BY Codigo", tabla, -1)
        Me.cbHilera.DisplayMember = "Hilera"
        Me.cbHilera.ValueMember = "Codigo"
        Me.cbHilera.DataSource = tabla

    End Sub

    Private Sub cbHilera_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbHilera.SelectedIndexChanged
        CargarAlturas()

    End Sub

    Private Sub CargarAlturas()
        Dim tabla As New DataTable
        ' Same pattern again, limited to warehouse, pasillo and hilera.
        ConsultaSQL("SELECT 0 AS Codigo, '' AS Altura UNION SELECT DISTINCT Altura AS Codigo, cast(Altura as varchar) AS Altura FROM Alturas Where NAlmacen='" & cbAlmacen.SelectedValue & "' AND NPasillo='" & cbPasillo.SelectedValue & "' AND Hilera='" & cbHilera.SelectedValue & "' ORDER BY Codigo", tabla, -1)
        cbAltura.DisplayMember = "Altura"
        cbAltura.ValueMember = "Codigo"
        cbAltura.DataSource = tabla
    End Sub

    Private Sub cbAltura_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAltura.SelectedIndexChanged
        ' Only the last list in the cascade reloads the grid directly; changes higher up reach it
        ' through the rebinding they cause.
        CargarTabla()

    End Sub

    Private Sub txtArticulo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtArticulo.TextChanged
        ' Typing in the article name reloads through Timer2's tick rather than directly.
        Timer2.Enabled = True
        Timer2.Start()
    End Sub

    Private Sub chArticulo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chArticulo.CheckedChanged
        If chArticulo.Checked Then
            pArticulo.Visible = True
        Else
            pArticulo.Visible = False
        End If
        ' The article panel follows the checkbox, and the grid reloads immediately.
        Call CargarTabla()
    End Sub

    Private Sub txtReferencia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
        ' Same as txtArticulo: the reload waits for Timer2.
        Timer2.Enabled = True
        Timer2.Start()
    End Sub

    Private Sub btnBuscarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulo.Click
        Dim buscador As New dlgBuscadorArticulos
        Dim tablaArticulo As New DataSet
        Dim datosarticulo As clsDatosArticulo

        buscador.Owner = Me
        buscador.ShowDialog()
        ' The chosen article fills both text boxes, and each change triggers a Timer2 reload. The
        ' values act as a filter only while chArticulo is checked.
        If buscador.Codigo <> "" Then
            datosarticulo = New clsDatosArticulo
            datosarticulo.CargarDatosDesdeColumna(buscador.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, _
                                                  "", "", "", _
                                                  "", "", "", "", False, "", "")
            txtReferencia.Text = datosarticulo.Referencia
            txtArticulo.Text = datosarticulo.Nombre
        End If
    End Sub

    Private Sub btnAñadirRegistro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirRegistro.Click
        Dim formulario As New dlgAñadirArticuloUbicacionInventario
        ' The dialog starts at the location picked in the combo boxes; a value of 0 means that
        ' level was left blank.
        formulario.NAlmacen = cbAlmacen.SelectedValue
        formulario.NPasillo = cbPasillo.SelectedValue
        formulario.Hilera = cbHilera.SelectedValue
        formulario.Altura = cbAltura.SelectedValue
        formulario.Owner = Me
        formulario.ShowDialog()

        If formulario.OK Then
            ' The same article, size, colour, lot and location combination cannot be added twice.
            If Me.Inventario.ComprobarRegistroArticuloUbicacion(formulario.NArticulo, formulario.Talla, formulario.Color, formulario.NLote, formulario.NAlmacen, formulario.NPasillo, formulario.Hilera, formulario.Altura) Then
                MsgBox("Ya existe el artículo/ubicación especificada", MsgBoxStyle.Information)
            Else
                Me.Inventario.AgregarRegistroArticuloUbicacion(formulario.NArticulo, formulario.Talla, formulario.Color, formulario.NLote, formulario.NAlmacen, formulario.NPasillo, formulario.Hilera, formulario.Altura)
                Call CargarTabla()
            End If
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Timer1 is paused during the tick, and bw is started only when it is not busy, so runs
        ' never overlap. The timer is then restarted for the next poll.
        Timer1.Enabled = False
        Timer1.Stop()
        If Not bw.IsBusy Then bw.RunWorkerAsync()

        Timer1.Enabled = True
        Timer1.Start()

    End Sub

    Private Sub btnCerrarInventario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrarInventario.Click
        ' Closing only detaches the inventory from the form without calling clsInventario, so a
        ' pending inventory stays pending and can be reopened with btnBuscar.
        Me.Inventario = Nothing
        Limpiar()
        Habilitar(False)
        btnImprimir.Enabled = False
        Timer1.Enabled = False
        Timer1.Stop()
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Timer2 acts once per arming: it stops itself, then reloads. If a fill is running,
        ' CargarTabla arms it again.
        Timer2.Enabled = False
        Timer2.Stop()
        Call CargarTabla()
    End Sub

    ''' <summary>
    ''' Copies the grid into a DataSetImp, with one header row holding the inventory number and one
    ''' Stock row per grid row, then shows it in dlgImprimir. A pending inventory prints its opening
    ''' stock with the Inventario report; a finalized one prints counted stock, price and amount
    ''' with InventarioValorado.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim datosImpresion As New DataSetImp
        Dim fila As DataGridViewRow
        Dim impresion As dlgImprimir

        datosImpresion.CondicionesListado.AddCondicionesListadoRow(Me.Inventario.NInventario, "", "", "", "")
        If Not Me.Inventario.Finalizado Then
            ' For a pending inventory the quantity comes from cStockApertura, the price is blank
            ' and the amount is 0.
            For Each fila In Me.Tabla.Rows
                datosImpresion.Stock.AddStockRow(fila.Cells(cNArticulo.Name).Value, fila.Cells(cReferencia.Name).Value, fila.Cells(cArticulo.Name).Value, _
                                                 fila.Cells(cColor.Name).Value, fila.Cells(cTalla.Name).Value, "", "", _
                                                 CDec(TextoNumerico(fila.Cells(cStockApertura.Name).Value, "0", -1, False)), "", "", "", _
                                                 "", "", 0, "", fila.Cells(cMedida.Name).Value, fila.Cells(cUbicacion.Name).Value)
            Next
        Else
            ' For a finalized inventory the quantity comes from cStockActual, which holds the
            ' counted stock in this state, along with price and importe.
            For Each fila In Me.Tabla.Rows
                datosImpresion.Stock.AddStockRow(fila.Cells(cNArticulo.Name).Value, fila.Cells(cReferencia.Name).Value, fila.Cells(cArticulo.Name).Value, _
                                                 fila.Cells(cColor.Name).Value, fila.Cells(cTalla.Name).Value, "", "", CDec(TextoNumerico(fila.Cells(cStockActual.Name).Value, "0", -1, False)), _
                                                 "", "", "", fila.Cells(cPrecio.Name).Value, "", _
                                                 CDec(TextoNumerico(fila.Cells(cImporte.Name).Value, "0", -1, False)), "", fila.Cells(cMedida.Name).Value, fila.Cells(cUbicacion.Name).Value)

            Next
        End If

        impresion = New dlgImprimir
        impresion.Owner = Me
        If Not Inventario.Finalizado Then
            Dim listado As New Inventario

            listado.SetDataSource(datosImpresion)
            impresion.Impresora.ReportSource = listado
            impresion.Impresora.Refresh()
            impresion.ShowDialog()
            ' The report is detached from the viewer before it is disposed.
            impresion.Impresora.ReportSource = Nothing
            listado.Dispose()
        Else
            Dim listado As New InventarioValorado

            listado.SetDataSource(datosImpresion)
            impresion.Impresora.ReportSource = listado
            impresion.Impresora.Refresh()
            impresion.ShowDialog()
            impresion.Impresora.ReportSource = Nothing
            listado.Dispose()
        End If
        impresion.Dispose()
    End Sub

    ''' <summary>
    ''' Fetches the movements recorded after confirmation and applies them to the matching grid
    ''' rows. A row matches on article, size, colour, lot and location, and only the first matching
    ''' record is used. Current stock becomes the count plus Mov: a count of 10 with Mov -3 shows 7
    ''' and -3. Rows with no match lose their movement text but keep their stock value.
    ''' </summary>
    Private Sub bw_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw.DoWork
        Dim confirmados As New DataTable
        Dim preparaciones As DataTable

        ' The query runs before the Invoke, so only the grid update runs inside the marshalled
        ' call.
        confirmados = Me.Inventario.ComprobarMovimientosDespuesConfirmacion

        ' The grid is updated on the UI thread.
        Me.Invoke(New MethodInvoker(Sub()
        For Each fila As DataGridViewRow In Tabla.Rows
            If CStr(fila.Cells(cMovimientos.Name).Value) <> "" Then fila.Cells(cMovimientos.Name).Value = ""
            For Each filaConf As DataRow In confirmados.Rows
                If filaConf("NArticulo") = fila.Cells(cNArticulo.Name).Value And filaConf("Talla") = fila.Cells(cTalla.Name).Value And filaConf("Color") = fila.Cells(cColor.Name).Value And filaConf("NLote") = fila.Cells(cNLote.Name).Value And filaConf("Ubicacion") = fila.Cells(cUbicacion.Name).Value Then
                    fila.Cells(cStockActual.Name).Value = CDec(TextoNumerico(fila.Cells(cCantidad.Name).Value, "0", -1, False)) + filaConf("Mov")
                    fila.Cells(cMovimientos.Name).Value = filaConf("Mov")

                    Exit For
                End If
            Next
        Next
                                    End Sub))
        preparaciones = Me.Inventario.ComprobarPreparacionesEnCurso

    End Sub

    Private Sub btnEliminarRegistro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarRegistro.Click
        Dim ubicacion As String()
        If MsgBox("¿Desea eliminar los registros seleccionados?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
            ' Each selected row is deleted using its article, size, colour, the four location
            ' parts and lot, and the grid reloads once at the end.
            For Each fila As DataGridViewRow In Tabla.SelectedRows
                ubicacion = fila.Cells(cUbicacion.Name).Value.ToString.Split("-")
                Me.Inventario.EliminarRegistroArticuloUbicacion(CInt(fila.Cells(cNArticulo.Name).Value), _
                                                                fila.Cells(cTalla.Name).Value, _
                                                                fila.Cells(cColor.Name).Value, _
                                                                ubicacion(0), ubicacion(1), ubicacion(2), ubicacion(3), _
                                                                fila.Cells(cNLote.Name).Value)

            Next
            Call CargarTabla()
        End If

    End Sub

    Private Sub btnEliminarPtesConfirmar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarPtesConfirmar.Click
        Dim ubicacion As String()
        If MsgBox("¿Desea eliminar los registros pendientes de confirmar?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
            For Each fila As DataGridViewRow In Tabla.Rows
                ' Only rows whose Confirmado is False are removed; confirmed rows stay.
                If fila.Cells(cConfirmado.Name).Value = False Then
                    ubicacion = fila.Cells(cUbicacion.Name).Value.ToString.Split("-")
                    Me.Inventario.EliminarRegistroArticuloUbicacion(CInt(fila.Cells(cNArticulo.Name).Value), _
                                                                    fila.Cells(cTalla.Name).Value, _
                                                                    fila.Cells(cColor.Name).Value, _
                                                                    ubicacion(0), ubicacion(1), ubicacion(2), ubicacion(3), _
                                                                    fila.Cells(cNLote.Name).Value)
                End If

            Next

            Call CargarTabla()

        End If
    End Sub

    Private Sub ckFamilia_CheckedChanged(sender As Object, e As System.EventArgs) Handles ckFamilia.CheckedChanged
        ' The family panel follows the checkbox, and the reload goes through Timer2. A checked box
        ' with no family chosen filters on Familias.Referencia=''.
        If ckFamilia.Checked Then
            PanelFamilia.Visible = True
        Else
            PanelFamilia.Visible = False
        End If
        Timer2.Enabled = True
        Timer2.Start()
    End Sub

    Private Sub btnBuscarFamila_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFamila.Click
        Dim buscador As New dlgBuscador

        buscador.Owner = Me
        buscador.TipoBuscador = dlgBuscador.Buscadores.Familias
        buscador.ShowDialog()

        ' Only a numeric code counts as a choice. Tag keeps the code and Text keeps the reference
        ' that CargarTabla filters on; setting Text triggers lbRefFamilia_TextChanged.
        If IsNumeric(buscador.Codigo) Then
            lbRefFamilia.Tag = buscador.Codigo
            lbRefFamilia.Text = buscador.Referencia
            lbFamilia.Text = buscador.Nombre
        End If
    End Sub

    Private Sub lbRefFamilia_TextChanged(sender As Object, e As System.EventArgs) Handles lbRefFamilia.TextChanged
        ' A reload is queued on every change of the reference, even while ckFamilia is unchecked.
        Timer2.Enabled = True
        Timer2.Start()
    End Sub

    Private Sub Tabla_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellContentClick

    End Sub
End Class
