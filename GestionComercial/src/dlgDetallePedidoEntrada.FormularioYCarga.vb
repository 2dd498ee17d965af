' Prepares and drives an order detail dialog whose grid lines take purchase prices and columns. On
' load it hides grid columns by module and by the general configuration, fills the IVA, retention
' and series combos, then starts a new order (optionally prefilled with raw materials) or loads
' the one in NPedido, and finally starts the serial reader timer. Key handlers forward F2–F5 and
' Escape to toolbar buttons only when those are enabled and visible, and turn Enter into field
' navigation except in the observations box. The serial port kept on Principal is reopened
' whenever the form activates and closed, after the timer stops, when the form closes.
Partial Public Class dlgDetallePedidoEntrada
    Inherits System.Windows.Forms.Form

    Private Sub dlgDetallePedidoEntrada_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Runs on every activation, so returning from another window reopens the reader if
        ' something closed the port meanwhile.
        If Not Principal.PuertoSerie.IsOpen Then Principal.IniciarLectorPuertoSerie()
    End Sub

    Private Sub dlgDetallePedidoEntrada_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The timer is stopped before the port is closed so no tick polls a port that is being
        ' closed.
        Me.TimerLectorPuertoSerie.Stop()
        Me.TimerLectorPuertoSerie.Enabled = False
        If Principal.PuertoSerie.IsOpen Then
            Principal.CerrarLectorPuertoSerie()
            Principal.PuertoSerie.Close()
        End If
    End Sub

    Private Sub dlgDetallePedidoEntrada_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim b As ToolStripButton = Nothing
        Select Case e.KeyCode
            Case Keys.F2
                b = Me.btnNuevo
                ' Each shortcut clicks its button only when it is both enabled and visible, so
                ' keys cannot reach actions the current state has switched off.
                If Not b Is Nothing AndAlso (b.Enabled And b.Visible) Then Me.btnNuevo.PerformClick()
            Case Keys.F3
                b = Me.btnModificar
                If Not b Is Nothing AndAlso (b.Enabled And b.Visible) Then Me.btnModificar.PerformClick()
            Case Keys.Escape
                ' Escape first backs out of an edit in progress through Cancel; only when Cancel
                ' is disabled does it close the dialog, and then only if the Close button is
                ' enabled and visible.
                If Me.btnCancelar.Enabled Then
                    b = Me.btnCancelar
                    If Not b Is Nothing AndAlso (b.Enabled And b.Visible) Then Me.btnCancelar.PerformClick()
                Else
                    b = Me.btnCerrar
                    If Not b Is Nothing AndAlso (b.Enabled And b.Visible) Then Me.Close()
                End If
            Case Keys.F4
                b = Me.btnGuardar
                If Not b Is Nothing AndAlso (b.Enabled And b.Visible) Then Me.btnGuardar.PerformClick()
            Case Keys.F5
                b = Me.btnImprimir
                If Not b Is Nothing AndAlso (b.Enabled And b.Visible) Then Me.btnImprimir.PerformClick()
            Case Keys.F6

            Case Keys.Enter
                ' The observations box keeps Enter for its own line breaks; every other control
                ' passes it to SendEnter for navigation.
                If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                SendEnter(Me)
            Case Keys.N And e.Alt And e.Control
                If Aplicacion.MostrarSeriesOcultas Then
                    Aplicacion.MostrarSeriesOcultas = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                End If
                ' The series list is rebuilt only for a new order, so an existing order's series
                ' stays as it is shown.
                If Me.NuevoPedido Then Me.CargarComboSeries()
        End Select
    End Sub

    Private Sub dlgDetallePedidoEntrada_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
            ' Marking the Enter character handled keeps it from reaching the focused control,
            ' matching the navigation done in KeyDown.
            e.Handled = True
        End If
    End Sub

    Private Sub CargarComboSeries()
        Dim ds As New DataSet
        Dim strSQLOcult As String
        ' When hidden series are not shown, rows whose OcultarSerie is null count as visible
        ' through isnull(...,0).
        If Not Aplicacion.MostrarSeriesOcultas Then
            strSQLOcult = " AND isnull(SeriesPedidosEntrada.OcultarSerie,0)=0"
        End If
        ConsultaSQL("SELECT * FROM SeriesPedidosEntrada WHERE 1=1 " & strSQLOcult & " ORDER BY Serie", ds)
        Me.cbSerie.Items.Clear()
        For Each r As DataRow In ds.Tables.Item(0).Rows
            Me.cbSerie.Items.Add(r.Item("Serie"))
        Next r
        ' Selecting index 0 gives the first series in Serie order.
        If Me.cbSerie.Items.Count > 0 Then Me.cbSerie.SelectedIndex = 0
    End Sub

    Private Sub CargarCombos()
        Dim ds As New DataSet

        ' Ordering by Predefinido descending puts a predefined IVA type first, so index 0 below is
        ' that default.
        ConsultaSQL("SELECT * FROM TiposIVA ORDER BY Predefinido DESC, NIVA", ds)
        ' Carga los tipos de IVA
        For Each r As DataRow In ds.Tables.Item(0).Rows
            Me.cTipoIva.Items.Add(r.Item("Nombre"))
            Me.cbTipoIVA.Items.Add(r.Item("Nombre"))
        Next r
        If Me.cTipoIva.Items.Count > 0 Then
            ' NullValue makes empty IVA cells in the grid display the first type, and the header
            ' combo starts on the same type.
            Me.cTipoIva.DefaultCellStyle.NullValue = Me.cTipoIva.Items(0)
            Me.cbTipoIVA.SelectedIndex = 0
        End If


        ' Carga los tipos de Retención del pedido
        ConsultaSQL("SELECT * FROM TiposRetencion ORDER BY NRetencion", ds)
        ' The placeholder is added before the query rows, so index 0 means no retention.
        Me.cbTipoRetencion.Items.Add("<NINGUNO>")
        For Each r As DataRow In ds.Tables.Item(0).Rows
            Me.cbTipoRetencion.Items.Add(r.Item("Nombre"))
        Next r
        If Me.cbTipoRetencion.Items.Count > 0 Then
            ConsultaSQL("SELECT * FROM TiposRetencion WHERE Predefinido=1", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                ' A retention row marked Predefinido=1 is selected by name; with no such row the
                ' placeholder stays selected.
                Me.cbTipoRetencion.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "<NINGUNO>", "dd/MM/yy")
            Else
                Me.cbTipoRetencion.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub CargarConfiguracion()
        ' Al inciar nuevo pedido comprueba si debe modificar IvaXLinea
        Me.chIvaXLinea.Checked = IvaXLineaComprasDef
        ' Both the checkbox and the ivaxlineaCompras variable start from IvaXLineaComprasDef, so a
        ' new order begins with the configured per-line IVA mode.
        ivaxlineaCompras = IvaXLineaComprasDef
    End Sub

    Private Sub CargaValoresPredeterminados()
        Dim ds As New DataSet
        ConsultaSQL("Select * from ConfiguracionGeneral", ds)
        ' Columns are toggled only when ConfiguracionGeneral has a row; with no row they keep
        ' their designer visibility.
        If ds.Tables(0).Rows.Count > 0 Then
            If ExtraeCampo(ds.Tables(0).Rows(0).Item("MostrarReferenciaCompras"), False, "dd/MM/yy") Then
                Me.cReferencia.Visible = True
            Else
                Me.cReferencia.Visible = False
            End If
            If ExtraeCampo(ds.Tables(0).Rows(0).Item("MostrarCodBarrasCompras"), False, "dd/MM/yy") Then
                Me.cCodBarras.Visible = True
            Else
                Me.cCodBarras.Visible = False
            End If
            If ExtraeCampo(ds.Tables(0).Rows(0).Item("MostrarCodBarras2Compras"), False, "dd/MM/yy") Then
                Me.cCodBarras2.Visible = True
            Else
                Me.cCodBarras2.Visible = False
            End If
            If ExtraeCampo(ds.Tables(0).Rows(0).Item("MostrarReferenciaClienteCompras"), False, "dd/MM/yy") Then
                Me.cReferenciaCliente.Visible = True
            Else
                Me.cReferenciaCliente.Visible = False
            End If
            If ExtraeCampo(ds.Tables(0).Rows(0).Item("MostrarCodBarrasClienteCompras"), False, "dd/MM/yy") Then
                Me.cCodBarrasCliente.Visible = True
            Else
                Me.cCodBarrasCliente.Visible = False
            End If
            If ExtraeCampo(ds.Tables(0).Rows(0).Item("MostrarReferenciaProveedorCompras"), False, "dd/MM/yy") Then
                Me.cReferenciaProveedor.Visible = True
            Else
                Me.cReferenciaProveedor.Visible = False
            End If
            If ExtraeCampo(ds.Tables(0).Rows(0).Item("MostrarCodBarrasProveedorCompras"), False, "dd/MM/yy") Then
                Me.cCodBarrasProveedor.Visible = True
            Else
                Me.cCodBarrasProveedor.Visible = False
            End If
        End If
    End Sub

    Private Sub dlgDetallePedidoEntrada_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Module hiding comes first, then configuration-driven columns; these steps touch
        ' different columns, so their order only matters if they come to share one.
        Me.ConfiguracionVersionModulos()
        Me.CargarConfiguracion()
        Me.CargaValoresPredeterminados()
        Me.chValorado.Checked = True
        ' Bloquear and Habilitar start from False; Nuevo or CargarPedido below then set the state
        ' for the actual order.
        Me.Bloquear(False)
        Me.Habilitar(False)
        Me.DesBloqueo = True
        Me.lbBase.Text = "0,00"
        Me.lbBase2.Text = "0,00"
        Me.lbImporteIVA.Text = "0,00"
        Me.lbTotal.Text = "0,00"
        ' Combos must be filled before Nuevo or CargarPedido so those can select IVA, retention
        ' and series values.
        Me.CargarCombos()
        Me.CargarComboSeries()
        If Me.cbSerie.Items.Count > 0 Then
            Me.cbSerie.SelectedIndex = 0
        End If
        ' Origin defaults to index 0 here; CargaMateriales switches it to index 1 for lines taken
        ' from materials.
        Me.cbOrigenDefecto.SelectedIndex = 0
        If Me.Facturado Then
            Me.btnModificar.Enabled = False
        End If
        ' An archived order keeps Print available but blocks editing and creating from this
        ' dialog.
        If Archivado Then
            Me.btnModificar.Enabled = False
            Me.btnNuevo.Enabled = False
            Me.btnImprimir.Enabled = True
        End If
        If Me.NuevoPedido Then
            Me.Nuevo()
            If procedeOrden Then
                ' Materials are loaded only for a new order that comes from an order source and
                ' has at least one material.
                If Not materiales Is Nothing AndAlso materiales.Length > 0 Then
                    Me.CargaMateriales()
                End If
            End If
        ElseIf Me.NPedido <> "" Then
            Me.CargarPedido()
        End If
        Me.TimerLectorPuertoSerie.Enabled = True
        Me.TimerLectorPuertoSerie.Start()
    End Sub

    Private Sub ConfiguracionVersionModulos()
        ' OCULTA COLUMNAS DEL GRID
        If VersionAutonomos Then Me.CMedida.Visible = False
        If moduloSinTallaColor Then
            Me.cTalla.Visible = False
            Me.cColor.Visible = False
        End If
        If Not moduloProduccion Then
            Me.cOrigen.Visible = False
            Me.PanelOrigen.Visible = False
        End If
    End Sub

    Private Sub CargaMateriales()
        ' TablaCargada is False while rows are written and becomes True only after all totals are
        ' calculated.
        Me.TablaCargada = False
        Dim ds As New DataSet
        Dim nFila As String
        Me.cbOrigenDefecto.SelectedIndex = 1
        For i As Integer = 0 To Me.materiales.Length - 1
            ' Quotes are doubled so a code such as A'B is sent as 'A''B' and stays one SQL
            ' literal.
            ConsultaSQL("Select * from MateriasPrimas Where NMateriaPrima='" & Replace(CStr(Me.materiales(i).NMateriaPrima), "'", "''") & "'", ds)
            ' A material code with no matching MateriasPrimas row is skipped without adding a grid
            ' line.
            If ds.Tables(0).Rows.Count > 0 Then
                ' Rows.Add returns the new row's index; it is kept in a String and turned back
                ' with CInt for each cell access.
                nFila = Me.dgConceptos.Rows.Add
                Me.dgConceptos.Rows.Item(CInt(nFila)).Cells(Me.cOrigen.Name).Value = "Mat. Prima"
                ' For example, quantity 5 and CosteMedio 2.5 give Cantidad "5", CantidadServida
                ' "0", CantidadMedida "1", and a price formatted with the purchase decimals.
                Me.dgConceptos.Rows.Item(CInt(nFila)).Cells(Me.cCantidad.Name).Value = CStr(materiales(i).cantidad)
                Me.dgConceptos.Rows.Item(CInt(nFila)).Cells(Me.cCantidadServida.Name).Value = "0"
                Me.dgConceptos.Rows.Item(CInt(nFila)).Cells(Me.CMedida.Name).Value = ExtraeCampo(ds.Tables(0).Rows(0).Item("Medida"), "", "dd/MM/yy")
                Me.dgConceptos.Rows.Item(CInt(nFila)).Cells(Me.cCantidadMedida.Name).Value = "1"
                Me.dgConceptos.Rows.Item(CInt(nFila)).Cells(Me.cArticulo.Name).Value = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                Me.dgConceptos.Rows.Item(CInt(nFila)).Cells(Me.cPrecio.Name).Value = Format(ExtraeCampo(ds.Tables(0).Rows(0).Item("CosteMedio"), 0, "dd/MM/yy"), Aplicacion.Decimales.DecimCompra)
                ' The row Tag holds the material code, which links the line to its MateriasPrimas
                ' record.
                Me.dgConceptos.Rows.Item(CInt(nFila)).Tag = Me.materiales(i).NMateriaPrima
                CalcularImporteFila(CInt(nFila))
            End If
        Next
        ' Line amounts are computed per row as they are added; the order totals are then
        ' calculated once after the loop.
        CalculaImporte()
        Me.TablaCargada = True
    End Sub

End Class
