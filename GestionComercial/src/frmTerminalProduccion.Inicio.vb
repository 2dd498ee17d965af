' Starts and stops the production terminal. On load it prepares the application object, header
' labels, grid column bindings, the optional serial barcode reader and scale, the machine button
' and the status combo, then refreshes and starts the reader timer. The reader's DataReceived
' handler writes each received chunk to TerminalProduccion.LectorPuertoSerie.DatosLeidos. Opening
' a process turns the timers off and shows a detail form as an MDI child. Closing the form closes
' the port, stops the scale and ends the whole application.
Partial Public Class frmTerminalProduccion
    Inherits System.Windows.Forms.Form

    Private Sub btnContinuar_Click(sender As Object, e As EventArgs)
        ' Closing raises FormClosing, whose handler calls Salir, so this ends the application
        ' rather than just hiding the form.
        Me.Close()
    End Sub
    Private Sub frmTerminalProduccion_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Activated also fires when focus comes back from other windows, so the refresh runs only
        ' once a connection object exists.
        If Not IsNothing(Conexion) Then
            Call Actualizar()
        End If
    End Sub

    Private Sub frmTerminalProduccion_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Salir()
    End Sub

    Private Sub frmTerminalProduccion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Aplicacion = New clsAplicacion()
        ' The header shows the server's clock, not the local machine's.
        lbFecha.Text = Format(ObtenerFechaServidor(Nothing), "dd/MM/yyyy HH:mm")
        lbStatus.Text = NombreEmpresa
        AsociarDatasetTabla()
        If TerminalProduccion.ActivarLector Then
            IniciarLectorPuertoSerie()
            tmrLectorCodigosBarras.Enabled = True
        End If
        IniciarBascula()
        CargarConfiguracionMaquinas()
        CargarCombos()
        cbTipo.SelectedIndex = 0
        Call Actualizar()
        tmrLector.Enabled = True
        tmrLector.Start()
    End Sub
    Private Sub CargarConfiguracionMaquinas()
        ' VB's And does not short-circuit, so the Length check sits in its own If to avoid reading
        ' Length on a null array.
        If TerminalProduccion.ControlarMaquinas And Not IsNothing(TerminalProduccion.VisualizacionMaquinas) Then
            ' The button appears only with two or more entries; with one or none it keeps its
            ' designer visibility.
            If TerminalProduccion.VisualizacionMaquinas.Length > 1 Then
                btnControlMaquinas.Visible = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns an empty string when the port opens or was already open, or the exception message
    ''' when configuration or Open fails.
    ''' </summary>
    Function IniciarLectorPuertoSerie() As String
        If TerminalProduccion.ActivarLector Then
            LectorPuertoSerie.DatosLeidos = ""
            If Not PuertoSerie.IsOpen Then
                Try
                    Dim BitsStop As String
                    Dim Paridad As String
                    PuertoSerie.PortName = TerminalProduccion.LectorPuertoSerie.Puerto
                    PuertoSerie.BaudRate = TerminalProduccion.LectorPuertoSerie.Velocidad
                    BitsStop = TerminalProduccion.LectorPuertoSerie.Parada
                    ' A Parada value other than 0, 1, 1.5 or 2 leaves the port's current StopBits
                    ' unchanged.
                    If BitsStop = "0" Then
                        ' The port does not accept StopBits.None; its default of one stop bit is used.
                        PuertoSerie.StopBits = IO.Ports.StopBits.One
                    ElseIf BitsStop = "1" Then
                        PuertoSerie.StopBits = IO.Ports.StopBits.One
                    ElseIf BitsStop = "1.5" Then
                        PuertoSerie.StopBits = IO.Ports.StopBits.OnePointFive
                    ElseIf BitsStop = "2" Then
                        PuertoSerie.StopBits = IO.Ports.StopBits.Two
                    End If
                    PuertoSerie.DataBits = TerminalProduccion.LectorPuertoSerie.BitsDatos
                    Paridad = LectorPuertoSerie.Paridad
                    ' Parity names are matched exactly, so a value such as "par" in lowercase
                    ' leaves the current Parity in place.
                    If Paridad = "Par" Then
                        PuertoSerie.Parity = IO.Ports.Parity.Even
                    ElseIf Paridad = "Marca" Then
                        PuertoSerie.Parity = IO.Ports.Parity.Mark
                    ElseIf Paridad = "Ninguno" Then
                        PuertoSerie.Parity = IO.Ports.Parity.None
                    ElseIf Paridad = "Espacio" Then
                        PuertoSerie.Parity = IO.Ports.Parity.Space
                    ElseIf Paridad = "Impar" Then
                        PuertoSerie.Parity = IO.Ports.Parity.Odd
                    End If
                    PuertoSerie.Open()
                    Return ""
                Catch ex As System.Exception
                    Return ex.Message
                End Try
            Else
                Return ""
            End If
        End If
    End Function
    Private Sub IniciarBascula()
        BasculaProduccion = New clsBasculaProduccion()
        If BasculaProduccion.Activado Then
            tmrBascula.Enabled = True
            tmrBascula.Start()
            lbEstadoBascula.Visible = True
        Else
            lbEstadoBascula.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Port and scale are released first because End stops the process at once and runs no further
    ''' cleanup.
    ''' </summary>
    Sub Salir()
        CerrarLectorPuertoSerie()
        DetenerBascula()
        End
    End Sub
    ''' <summary>
    ''' Returns an empty string after a successful close, or the exception message when Close fails.
    ''' </summary>
    Function CerrarLectorPuertoSerie() As String
        If TerminalProduccion.ActivarLector Then
            If PuertoSerie.IsOpen Then
                Try
                    PuertoSerie.Close()
                    Return ""
                Catch ex As System.Exception
                    Return ex.Message
                End Try
            End If
        End If
    End Function
    Private Sub DetenerBascula()
        BasculaProduccion.Finalizar()
    End Sub
    Private Sub PuertoSerie_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles PuertoSerie.DataReceived

        ' DataReceived runs on a worker thread and can fire before the whole barcode has arrived.
        ' The pause lets the rest of the bytes arrive so ReadExisting usually returns the code in
        ' one piece.
        System.Threading.Thread.Sleep(100)
        Dim NumerosRecibidos As String

        Try
            NumerosRecibidos = PuertoSerie.ReadExisting
            ' Each event replaces the stored text rather than appending to it. A read error is
            ' dropped without changing the stored text.
            TerminalProduccion.LectorPuertoSerie.DatosLeidos = NumerosRecibidos
        Catch ex As System.Exception
            Return
        End Try
    End Sub
    Private Sub AsociarDatasetTabla()
        'Asocia cada objeto DataGridViewTextBoxColumn con su correspondiente campo del dataset
        cNOrden.Tag = "NOrden"
        cFecha.Tag = "Fecha"
        cCliente.Tag = "Cliente"
        cDescripcion.Tag = "Descripcion"
        cColorFila.Tag = "ColorFila"
        cNTarea.Tag = "NTarea"
        ' Task columns reuse the field names Fecha, Descripcion and ColorFila, so a tag is not
        ' unique across columns.
        cFechaTarea.Tag = "Fecha"
        cDescripcionTarea.Tag = "Descripcion"
        cColorFilaTarea.Tag = "ColorFila"
        cIdLinea.Tag = "Indice"
        cReferencia.Tag = "Referencia"
        cArticulo.Tag = "Articulo"
        cColor.Tag = "Color"
        cTalla.Tag = "Talla"
        cCantidad.Tag = "Cantidad"
        CMedida.Tag = "NMedida"
        cNProceso.Tag = "NProceso"
        cProceso.Tag = "Proceso"
        cEstadoProceso.Tag = "NombreEstado"
        cOperario.Tag = "Operario"
        cNOperario.Tag = "NOperario"
    End Sub
    Private Sub CargarCombos()
        Dim Dt As DataTable
        Dt = clsOrdenProduccion.CargarTablaEstadosOrden
        ' ValueMember and DisplayMember are set before DataSource so the combo binds once with the
        ' right columns instead of first showing default text.
        cbEstado.ValueMember = "NEstado"
        cbEstado.DisplayMember = "Estado"
        cbEstado.DataSource = Dt
    End Sub
    Private Sub btnAbrirProceso_Click(sender As Object, e As EventArgs) Handles btnAbrirProceso.Click
        ' All three grids need a selected row, because the order number, line index and process
        ' number come from one selected row in each grid.
        If dgOrdenes.SelectedRows.Count > 0 And dgArticulos.SelectedRows.Count > 0 And dgProcesos.SelectedRows.Count > 0 Then
            ' Only three arguments are passed, so envase type, envase number and operator stay at
            ' their zero defaults.
            AbrirProceso(dgOrdenes.SelectedRows(0).Cells(cNOrden.Name).Value, dgArticulos.SelectedRows(0).Cells(cIdLinea.Name).Value, dgProcesos.SelectedRows(0).Cells(cNProceso.Name).Value)
        Else
            MsgBox("Atención: Debe seleccionar un proceso", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub AbrirProceso(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer, Optional ByVal TipoEnvase As Integer = 0, Optional ByVal NEnvase As Integer = 0, Optional ByVal NOperario As Integer = 0)
        ' Timers are switched off while the detail is open.
        ActivarTimers(False)
        Dim frm As New frmDetalleProcesoOrden()
        ' The detail opens maximised as a child window inside this form.
        frm.WindowState = FormWindowState.Maximized
        frm.NOrden = NOrden
        frm.IDLinea = IDLinea
        frm.NProceso = NProceso
        frm.ValidacionTipoEnvase = TipoEnvase
        frm.ValidacionNEnvase = NEnvase
        frm.NOperario = NOperario
        frm.MdiParent = Me
        ' Mono raises no MdiChildActivate when the last child closes, so closing the detail
        ' runs the handler too, to show the panels and start the timers again.
        AddHandler frm.FormClosed, AddressOf frmTerminalProduccion_MdiChildActivate
        frm.Show()
    End Sub

    Private Sub btnCambioEstadoProceso_Click(sender As Object, e As EventArgs) Handles btnCambioEstadoProceso.Click
        CambioEstadoProceso()
    End Sub
End Class
