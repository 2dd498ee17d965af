' Shows a warehouse stock inventory in a grid, filtered by cascading location combos: warehouse,
' Pasillo, Hilera and Altura. Binding each combo raises its SelectedIndexChanged, which loads the
' next combo and calls CargarTabla. CargarTabla rebuilds the grid from
' Inventario.CargarTablaInventario using a filter built from the current selections. Habilitar
' sets buttons and columns from lbEstado's text, so it runs after Limpiar or
' ActualizarDatosControles. While an inventory is being worked on, Timer1 repeatedly starts the bw
' worker, and the serial-port reader is opened on activation and closed on closing.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.ComponentModel


Partial Public Class frmInventarioAlmacen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True while CargarTabla fills the grid. Its per-row Application.DoEvents lets combo events
    ''' call CargarTabla again before the fill ends.
    ''' </summary>
    Private bCargandoTabla As Boolean = False
    ''' <summary>
    ''' Records that CargarTabla was called during a fill, so exactly one more reload runs when the
    ''' fill ends, however many calls arrived.
    ''' </summary>
    Private bRecargarTabla As Boolean = False

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        ' Timer1 is stopped first so no further tick can start bw while the form closes.
        Timer1.Enabled = False : Timer1.Stop() : Me.Close()
    End Sub

    Private Sub frmInventarioAlmacen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CargarAlmacenes()

        ' NullValue is what the grid shows in cells of this column that have no value, such as the
        ' new-row line.
        cVerMovimientos.DefaultCellStyle.NullValue = "Ver Mov."
        Habilitar(False)
        btnCerrarInventario.Enabled = False
        TimerLectorPuertoSerie.Enabled = True
        TimerLectorPuertoSerie.Start()
    End Sub

    Private Sub frmInventarioAlmacen_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Lets pending window messages run before the port is checked. The reader is started only
        ' when the port is closed, so reactivating the form doesn't reopen it.
        Application.DoEvents()
        If Not Principal.PuertoSerie.IsOpen Then
            Principal.IniciarLectorPuertoSerie()
        End If
    End Sub

    Private Sub frmInventarioAlmacen_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Principal.PuertoSerie.IsOpen Then
            Principal.CerrarLectorPuertoSerie()
            Principal.PuertoSerie.Close()
        End If
    End Sub


#Region "Almacen"
    Private Sub CargarAlmacenes()
        Dim dtAlmacenes As New DataTable
        ' DisplayMember and ValueMember are set before DataSource so that the SelectedIndexChanged
        ' raised by binding already sees SelectedValue as NAlmacen.
        ConsultaSQL("SELECT NAlmacen,Nombre FROM Almacenes Order By NAlmacen", dtAlmacenes, -1)
        cbAlmacen.ValueMember = "NAlmacen"
        cbAlmacen.DisplayMember = "Nombre"
        cbAlmacen.DataSource = dtAlmacenes
    End Sub

    Private Sub frmInventarioAlmacen_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Runs on every resize, which keeps the title-bar close box hidden, so the form is closed
        ' through btnCerrar.
        Me.ControlBox = False
    End Sub

    ''' <summary>
    ''' Rebinding cbPasillo raises its own SelectedIndexChanged, which cascades to Hilera and
    ''' Altura. Each level calls CargarTabla, so one warehouse change can rebuild the grid several
    ''' times.
    ''' </summary>
    Private Sub cbAlmacen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbAlmacen.SelectedIndexChanged
        CargarPasillos()
        CargarTabla()
    End Sub


#End Region


#Region "Pasillo"
    Private Sub CargarPasillos()
        Dim dtPasillos As New DataTable
        ' Codigo keeps the column's own type for ORDER BY, while the varchar copy is used only as
        ' display text.
        ConsultaSQL("SELECT DISTINCT NPasillo AS Codigo, cast(NPasillo as varchar) AS NPasillo FROM Alturas Where NAlmacen='" & cbAlmacen.SelectedValue & "' ORDER BY Codigo", dtPasillos, -1)
        cbPasillo.ValueMember = "Codigo"
        cbPasillo.DisplayMember = "NPasillo"
        cbPasillo.DataSource = dtPasillos

    End Sub

    Private Sub cbPasillo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPasillo.SelectedIndexChanged
        CargarHileras()
        CargarTabla()
    End Sub
#End Region

#Region "Hilera"
    Private Sub CargarHileras()
        Dim dtHileras As New DataTable
        ConsultaSQL("SELECT DISTINCT Hilera AS Codigo, cast(Hilera as varchar) AS Hilera FROM Alturas Where NAlmacen='" & cbAlmacen.SelectedValue & "' AND NPasillo='" & cbPasillo.SelectedValue & "' ORDER BY Codigo", dtHileras, -1)
        cbHilera.DisplayMember = "Hilera"
        cbHilera.ValueMember = "Codigo"
        cbHilera.DataSource = dtHileras


    End Sub

    Private Sub cbHilera_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbHilera.SelectedIndexChanged
        CargarAlturas()
        CargarTabla()
    End Sub
#End Region

#Region "Altura"
    Private Sub CargarAlturas()
        Dim dtAlturas As New DataTable
        ConsultaSQL("SELECT DISTINCT Altura AS Codigo, cast(Altura as varchar) AS Altura FROM Alturas Where NAlmacen='" & cbAlmacen.SelectedValue & "' AND NPasillo='" & cbPasillo.SelectedValue & "' AND Hilera='" & cbHilera.SelectedValue & "' ORDER BY Codigo", dtAlturas, -1)
        cbAltura.DisplayMember = "Altura"
        cbAltura.ValueMember = "Codigo"
        cbAltura.DataSource = dtAlturas
    End Sub

    Private Sub cbAltura_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbAltura.SelectedIndexChanged
        CargarTabla()
    End Sub
#End Region

#Region "Inventario"
    ''' <summary>
    ''' Builds a SQL condition from warehouse, location and state, loads the inventory lines through
    ''' Inventario, and refills the grid row by row while showing progress.
    ''' </summary>
    Private Sub CargarTabla()
        Dim TablaInventario As New dsAplicacion.DetalleInventarioDataTable
        Dim StrFiltro As String
        Dim StrFiltroArticulo As String
        Dim StrFiltroAltura As String = ""
        Dim StrFiltroHilera As String = ""
        Dim StrFiltroPasillo As String = ""
        Dim StrFiltroConfirmado As String = ""

        If IsNothing(Inventario) Then
            ' Nothing is shown until an inventory exists, as during Load, when combo binding
            ' already fires these handlers.
            Exit Sub
        End If
        ' A request arriving while the grid is being filled is deferred until the fill ends.
        If bCargandoTabla Then
            bRecargarTabla = True
            Exit Sub
        End If
        bCargandoTabla = True

        StrFiltro = " AND StockUbicacion.NAlmacen='" & cbAlmacen.SelectedValue & "'"

        ' Location filters nest: Hilera applies only with a Pasillo above 0, and Altura only with
        ' a Hilera above 0. For example, Pasillo 3, Hilera 0 and Altura 2 filter by warehouse and
        ' aisle 3 only.
        If cbPasillo.SelectedValue > 0 Then
            StrFiltroPasillo = " AND StockUbicacion.NPasillo='" & cbPasillo.SelectedValue & "'"
            If cbHilera.SelectedValue > 0 Then
                StrFiltroHilera = " AND StockUbicacion.Hilera='" & cbHilera.SelectedValue & "'"
                If cbAltura.SelectedValue > 0 Then
                    StrFiltroAltura = " AND StockUbicacion.Altura='" & cbAltura.SelectedValue & "'"
                End If
            End If
        End If

        If Inventario.Finalizado Then
            ' A finished inventory lists only its confirmed lines.
            StrFiltroConfirmado = " AND Confirmado=1"
        End If
        StrFiltroArticulo = StrFiltro & StrFiltroPasillo & StrFiltroHilera & StrFiltroAltura & StrFiltroConfirmado


        ' The grid is hidden and the progress panel shown during the fill, then restored once all
        ' rows are added.
        pProgreso.Visible = True
        Tabla.Visible = False
        TablaInventario = Inventario.CargarTablaInventario(StrFiltroArticulo)
        ' bloqueovalidacion stays True while rows are cleared and added, and is reset right after
        ' the loop.
        bloqueovalidacion = True
        Tabla.Rows.Clear()
        BarraProgreso.Value = 0
        ' The maximum is the line count. The guard below keeps Value from passing it, since a
        ' ProgressBar throws when Value exceeds Maximum.
        BarraProgreso.Maximum = TablaInventario.Rows.Count
        Dim tvalor As Decimal
        For Each Fila As dsAplicacion.DetalleInventarioRow In TablaInventario.Rows
            ' Values must follow the grid's column order. Zero recount, preparation and movement
            ' quantities show as blank. The last cell is cost times recount, e.g. 2.50 × 4 =
            ' 10.00, formatted with the purchase decimals.
            Tabla.Rows.Add(Fila.Ubicacion, Fila.Referencia, Fila.NArticulo, Fila.Articulo, Fila.Talla, Fila.Color, Fila.NLote, Fila.NMedida, Fila.CantidadApertura, IIf(Fila.CantidadRecuento = 0, "", Fila.CantidadRecuento), IIf(Fila.CantidadEnPreparacion = 0, "", Fila.CantidadEnPreparacion), IIf(Fila.CantidadMovimientos = 0, "", Fila.CantidadMovimientos), "Ver Mov.", Fila.CantidadActual, Fila.Confirmado, Format(Fila.PrecioCoste, Aplicacion.Decimales.DecimCompra), Format(Fila.PrecioCoste * Fila.CantidadRecuento, Aplicacion.Decimales.DecimCompra))
            If Fila.Confirmado Then
                Tabla.Rows(Tabla.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGreen
            End If
            If BarraProgreso.Value < BarraProgreso.Maximum Then
                BarraProgreso.Value += 1
            End If
            tvalor = tvalor + (Fila.PrecioCoste * Fila.CantidadActual)
            ' Keeps the form responsive and the bar repainting, but allows the re-entry that
            ' bCargandoTabla defers.
            Application.DoEvents()
        Next
        bloqueovalidacion = False
        pProgreso.Visible = False
        Tabla.Visible = True
        bCargandoTabla = False
        If bRecargarTabla Then
            bRecargarTabla = False
            ' The deferred reload uses the combo selections as they are now, not those of the
            ' interrupted call.
            CargarTabla()
        End If
    End Sub

    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        ' Nuevo restarts Timer1 only when it creates an inventory, so if one is already active the
        ' timer stays stopped.
        Timer1.Enabled = False : Timer1.Stop()
        Nuevo()
    End Sub

    Private Sub Nuevo()
        ' Only one active inventory may exist at a time.
        If clsInventario.ComprobarInventarioActivo() Then
            MsgBox("Atención: ya existe un invenario activo, debe finalizarlo para poder crear uno nuevo", vbInformation)
        Else
            btnBuscar.Enabled = True
            ' Order matters: Limpiar blanks the labels, the new inventory is created,
            ' ActualizarDatosControles writes lbEstado and loads the grid, and only then can
            ' Habilitar read lbEstado.
            Limpiar()
            Inventario = New clsInventario()
            ActualizarDatosControles()
            Habilitar(True)
            Timer1.Enabled = True : Timer1.Start()
        End If

    End Sub

    Private Sub ActualizarDatosControles()
        lbCodigo.Text = Inventario.NInventario
        lbFechaApertura.Text = Format(Inventario.FechaApertura, "dd/MM/yyyy HH:mm")
        If Inventario.Finalizado Then
            ' FechaCierre is converted only for a finished inventory, when it holds a date.
            lbFechaCierre.Text = Format(CDate(Inventario.FechaCierre), "dd/MM/yyyy HH:mm")
        Else
            lbFechaCierre.Text = ""
        End If
        lbEstado.Text = IIf(Inventario.Finalizado, "FINALIZADO", "PENDIENTE")
        lbEstado.BackColor = IIf(Inventario.Finalizado, Color.LightGreen, Color.LightSalmon)
        CargarTabla()
    End Sub

    ''' <summary>
    ''' The state is read from lbEstado's text, not from Inventario. activo matters only for
    ''' "FINALIZADO", where it allows editing a finished inventory. Any other label text leaves
    ''' every control unchanged.
    ''' </summary>
    Private Sub Habilitar(activo As Boolean)
        If lbEstado.Text = "FINALIZADO" Then
            btnNuevo.Enabled = True
            btnBuscar.Enabled = True
            btnImprimirInventario.Enabled = True
            btnImprimirCodigosBarras.Enabled = False
            btnCerrar.Enabled = True
            btnCerrarInventario.Enabled = activo
            btnFinalizarInventario.Enabled = activo
            cCantidad.ReadOnly = Not (activo)
            cConfirmado.ReadOnly = Not (activo)
            cMovimientos.Visible = False
            cCantidadPreparacion.Visible = False
            cVerMovimientos.Visible = False
            cStockActual.HeaderText = "Stock Inventario"
            btnAñadirRegistro.Enabled = activo
            btnEliminarRegistro.Enabled = activo
            btnEliminarPtesConfirmar.Enabled = activo
            Tabla.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        ElseIf lbEstado.Text = "PENDIENTE" Then
            btnNuevo.Enabled = False
            btnBuscar.Enabled = False
            btnImprimirInventario.Enabled = True
            btnImprimirCodigosBarras.Enabled = True
            btnCerrar.Enabled = False
            btnCerrarInventario.Enabled = True
            btnFinalizarInventario.Enabled = True
            cConfirmado.ReadOnly = False
            cMovimientos.Visible = True
            cCantidadPreparacion.Visible = True
            cVerMovimientos.Visible = True
            cStockActual.HeaderText = "Stock Actual"
            btnAñadirRegistro.Enabled = True
            btnEliminarRegistro.Enabled = True
            btnEliminarPtesConfirmar.Enabled = True
            Tabla.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        ElseIf lbEstado.Text = "" Then
            btnNuevo.Enabled = True
            btnBuscar.Enabled = True
            btnImprimirInventario.Enabled = False
            btnImprimirCodigosBarras.Enabled = False
            btnCerrar.Enabled = True
            btnCerrarInventario.Enabled = False
            btnFinalizarInventario.Enabled = False
            cCantidad.ReadOnly = True
            cConfirmado.ReadOnly = True
            cMovimientos.Visible = True
            cCantidadPreparacion.Visible = True
            cVerMovimientos.Visible = True
            cStockActual.HeaderText = "Stock Actual"
            btnAñadirRegistro.Enabled = False
            btnEliminarRegistro.Enabled = False
            btnEliminarPtesConfirmar.Enabled = False
            Tabla.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End If
    End Sub

    ''' <summary>
    ''' Setting lbEstado to "" makes the next Habilitar take the no-inventory branch.
    ''' </summary>
    Private Sub Limpiar()
        lbCodigo.Text = ""
        lbFechaApertura.Text = ""
        lbFechaCierre.Text = ""
        lbEstado.Text = ""
        lbEstado.BackColor = Color.LightYellow
        Tabla.Rows.Clear()
    End Sub

#End Region

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer pauses during the tick so ticks can't pile up. RunWorkerAsync is called only
        ' when bw is idle, because calling it on a busy BackgroundWorker throws.
        Timer1.Enabled = False : Timer1.Stop()
        If Not (bw.IsBusy) Then
            bw.RunWorkerAsync()
        End If
        Timer1.Enabled = True : Timer1.Start()
    End Sub

End Class
