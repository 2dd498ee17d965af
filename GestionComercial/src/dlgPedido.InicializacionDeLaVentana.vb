' Sets up the order form when it opens, and maps its keyboard shortcuts. On load it creates an
' empty order object, shows or hides controls and grid columns from the version and module flags
' and the ConfiguracionGeneral table, and fills the combos while BloqueoCalculos is set. It then
' builds a column-toggle menu on the grid headers and finally loads the order from the first
' source available. The combos and column visibility are all set before any order is loaded and
' shown. The key handlers run the F2–F5 and Escape actions only when the matching toolbar button
' is both enabled and visible. Enter is treated specially except in the customer box and the three
' observation boxes.
Partial Public Class dlgPedido
    Inherits System.Windows.Forms.Form

    Friend WithEvents cTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Its visibility is set in CargarConfiguracionGeneral. It is shown only when both the
    ''' available-stock option and the order-priority option are on.
    ''' </summary>
    Friend WithEvents cVerCantidadesPedidos As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cCantidadReservada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadPreparar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadServida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioDivisa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTasas As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cTotalTasas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTotalTasasDivisa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteConDto1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteConDto1Divisa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDto2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteDivisa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNTipoIva As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' CargarCombos fills this column with VAT type names only, not their numbers. The first name
    ''' becomes the value shown in empty cells.
    ''' </summary>
    Friend WithEvents cTipoIva As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cPorcCom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cValCom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNMotivoDevolucion As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' CargarCombos fills this column from the return-reason table, and dlgPedido_Load hides it.
    ''' </summary>
    Friend WithEvents cMotivoDevolucion As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cCoste As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioOfertaTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cOfertaActivaTarifa As System.Windows.Forms.DataGridViewCheckBoxColumn

#Region "Inicializacion de la ventana"
    ''' <summary>
    ''' Each shortcut is checked against its button, so a key does nothing while the button is
    ''' disabled or hidden. For example, F4 calls Guardar only if btnGuardar is enabled and visible.
    ''' </summary>
    Private Sub dlgPedido_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim boton As ToolStripButton = Nothing
        Select Case e.KeyCode
            Case Keys.F2
                boton = btnNuevo
                If Not boton Is Nothing Then
                    If boton.Enabled And boton.Visible Then Nuevo()
                End If
            Case Keys.F3
                boton = btnModificar
                If Not boton Is Nothing Then
                    If boton.Enabled And boton.Visible Then Modificar()
                End If
            ' Escape cancels while btnCancelar is enabled. Otherwise it closes the form, but only
            ' if btnCerrar is enabled and visible.
            Case Keys.Escape
                If btnCancelar.Enabled Then
                    boton = btnCancelar
                    If Not boton Is Nothing Then
                        If boton.Enabled And boton.Visible Then Cancelar()
                    End If
                Else
                    boton = btnCerrar
                    If Not boton Is Nothing Then
                        If boton.Enabled And boton.Visible Then Me.Close()
                    End If
                End If
            Case Keys.F4
                boton = btnGuardar
                If Not boton Is Nothing Then
                    If boton.Enabled And boton.Visible Then Guardar()
                End If
            Case Keys.F5
                boton = btnImprimir
                If Not boton Is Nothing Then
                    If boton.Enabled And boton.Visible Then btnImprimir.PerformClick()
                End If
            ' F6 is caught here and ignored.
            Case Keys.F6
                Return
            ' Enter is left alone in txtNCliente and the three observation boxes. Everywhere else
            ' SendEnter(Me) is called.
            Case Keys.Enter
                If Me.ActiveControl.Name = "txtNCliente" Then Return
                If Me.ActiveControl.Name = "txtObservaciones" Then Return
                If Me.ActiveControl.Name = "txtObservacionesEnvio" Then Return
                If Me.ActiveControl.Name = "txtObservacionesInternas" Then Return
                SendEnter(Me)
            ' The case value is Keys.N only when both Alt and Control are pressed. Otherwise it is
            ' 0, so plain N never matches here.
            Case Keys.N And e.Alt And e.Control
                If Aplicacion.MostrarSeriesOcultas Then
                    Aplicacion.MostrarSeriesOcultas = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                End If
                ' The series list is reloaded only when no existing order number is being loaded,
                ' so a loaded order keeps its series list.
                If NPedidoCargar = "" Then Call CargarComboSeries()
        End Select
    End Sub
    ''' <summary>
    ''' KeyPress uses the same four text boxes as KeyDown. Anywhere else the Enter character is
    ''' marked handled, so the focused control does not receive it.
    ''' </summary>
    Private Sub dlgPedido_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            If Me.ActiveControl.Name = "txtNCliente" Then
                Return
            End If
            If Me.ActiveControl.Name = "txtObservaciones" Then
                Return
            End If
            If Me.ActiveControl.Name = "txtObservacionesEnvio" Then
                Return
            End If
            If Me.ActiveControl.Name = "txtObservacionesInternas" Then
                Return
            End If
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The combo is rebuilt from the Serie column returned by clsPedidoSalida.CargarTablaSeries. If
    ''' that table is empty, the combo stays empty with no selection.
    ''' </summary>
    Private Sub CargarComboSeries()
        Dim tablaSeries As New DataTable
        tablaSeries = clsPedidoSalida.CargarTablaSeries()
        cbSerie.Items.Clear()
        For Each drFila As DataRow In tablaSeries.Rows
            cbSerie.Items.Add(drFila.Item("Serie"))
        Next
        If cbSerie.Items.Count > 0 Then
            cbSerie.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Fills four things: the VAT combo and grid column, the retention combo, and the return-reason
    ''' combo and grid column. Each takes a default selection only when its list has items.
    ''' </summary>
    Private Sub CargarCombos()
        Dim dtSerie As DataTable
        Dim dtRetencion As New DataTable
        Dim dtIva As New dsAplicacion.IvaDataTable
        Dim sqlQuery As String
        Dim drIva As dsAplicacion.IvaRow
        '------------------------------------------------------------
        '   CARGAMOS EL CAMPO TIPO IVA DEL DATAGRIDVIEW
        '------------------------------------------------------------

        'Datos de IVA
        sqlQuery = "SELECT Nombre as NombreTipoIva,NIVA as NTipoIva FROM TiposIVA ORDER BY Predefinido DESC, NIVA"
        ' Rows are ordered by Predefinido descending, so the predefined VAT type comes first. That
        ' is why index 0 is used as the default below.
        ConsultaSQL(sqlQuery, dtIva)
        '****************************************
        'Poner el tipo de IVA por Defecto**********
        '****************************************
        Me.cbTipoIVA.DataSource = dtIva
        Me.cbTipoIVA.DisplayMember = "NombreTipoIva"
        Me.cbTipoIVA.ValueMember = "NTipoIva"
        For Each drIva In dtIva
            Me.cTipoIva.Items.Add(drIva.NombreTipoIva)
        Next
        If Me.cTipoIva.Items.Count > 0 Then
            ' New grid rows with no VAT type display the first name, which is the predefined type.
            Me.cTipoIva.DefaultCellStyle.NullValue = ExtraeCampo(Me.cTipoIva.Items(0))
            cbTipoIVA.SelectedIndex = 0
        End If

        ConsultaSQL("SELECT * FROM TiposRetencion ORDER BY NRetencion", dtRetencion)
        '****************************************
        'Alimentar el combo de Tipos de Retencion
        '****************************************
        Dim drNuevaFila As DataRow
        ' A placeholder row with an empty NRetencion and the name <NINGUNO> is put at index 0, so
        ' "no retention" can be chosen. This is also why the combo always has at least one item
        ' here.
        drNuevaFila = dtRetencion.NewRow
        drNuevaFila("NRetencion") = ""
        drNuevaFila("Nombre") = "<NINGUNO>"
        dtRetencion.Rows.InsertAt(drNuevaFila, 0)
        With Me.cbTipoRetencion
            .DataSource = dtRetencion
            .DisplayMember = "Nombre"
            .ValueMember = "NRetencion"
        End With
        '****************************************
        If Me.cbTipoRetencion.Items.Count > 0 Then
            Dim tb As New DataTable
            'Cargamos el Combo de Tipo de Retencion
            ConsultaSQL("SELECT * FROM TiposRetencion WHERE Predefinido=1", tb)
            ' If several retentions are marked predefined, the first row returned is used. If none
            ' is, index 0 is selected, which is the placeholder.
            If tb.Rows.Count > 0 Then
                cbTipoRetencion.SelectedValue = ExtraeCampo(tb.Rows(0).Item("NRetencion"), "")
            Else
                cbTipoRetencion.SelectedIndex = 0
            End If
        End If

        ' dtSerie holds the return-reason table here. It feeds both the default-reason combo and
        ' the grid column.
        dtSerie = clsMotivoDevolucion.CargarTablaMotivosDevolucion

        With Me.cbMotivoDevolucionDefecto
            .DataSource = dtSerie
            .DisplayMember = "Nombre"
            .ValueMember = "NMotivo"
        End With

        For Each drFila As DataRow In dtSerie.Rows
            Me.cMotivoDevolucion.Items.Add(drFila.Item("Nombre"))
        Next
        If Me.cMotivoDevolucion.Items.Count > 0 Then
            ' As with VAT, the first reason is shown in empty cells and selected in the
            ' default-reason combo.
            Me.cMotivoDevolucion.DefaultCellStyle.NullValue = ExtraeCampo(cMotivoDevolucion.Items(0))
            cbMotivoDevolucionDefecto.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' The checkbox and ivaxlineaVentas both take the same IvaXLineaVentasDef value.
    ''' </summary>
    Private Sub CargaConfiguracion()
        chIvaXLinea.Checked = IvaXLineaVentasDef
        ivaxlineaVentas = IvaXLineaVentasDef
    End Sub

    Private Sub CargaValoresPredeterminados()
        Dim dsPredeterminados As New DataSet
        Dim MostrarCampo As Boolean

        ' Only the first row of ConfiguracionGeneral is read. If the table has no rows, every
        ' column keeps its designer visibility and SerieDevolucion is not set.
        ConsultaSQL("Select * from ConfiguracionGeneral", dsPredeterminados)
        If dsPredeterminados.Tables(0).Rows.Count > 0 Then
            'Referencia
            MostrarCampo = ExtraeCampo(dsPredeterminados.Tables(0).Rows(0).Item("MostrarReferenciaVentas"), False)
            If MostrarCampo Then
                cReferencia.Visible = True
            Else
                cReferencia.Visible = False
            End If

            MostrarCampo = ExtraeCampo(dsPredeterminados.Tables(0).Rows(0).Item("MostrarCodBarrasVentas"), False)
            If MostrarCampo Then
                cCodBarras.Visible = True
            Else
                cCodBarras.Visible = False
            End If
            MostrarCampo = ExtraeCampo(dsPredeterminados.Tables(0).Rows(0).Item("MostrarCodBarras2Ventas"), False)
            If MostrarCampo Then
                cCodBarras2.Visible = True
            Else
                cCodBarras2.Visible = False
            End If

            'Cliente
            MostrarCampo = ExtraeCampo(dsPredeterminados.Tables(0).Rows(0).Item("MostrarReferenciaClienteVentas"), False)
            If MostrarCampo Then
                cReferenciaCliente.Visible = True
            Else
                cReferenciaCliente.Visible = False
            End If
            MostrarCampo = ExtraeCampo(dsPredeterminados.Tables(0).Rows(0).Item("MostrarCodBarrasClienteVentas"), False)
            If MostrarCampo Then
                cCodBarrasCliente.Visible = True
            Else
                cCodBarrasCliente.Visible = False
            End If

            'Proveedor
            MostrarCampo = ExtraeCampo(dsPredeterminados.Tables(0).Rows(0).Item("MostrarReferenciaProveedorVentas"), False)
            If MostrarCampo Then
                cReferenciaProveedor.Visible = True
            Else
                cReferenciaProveedor.Visible = False
            End If
            MostrarCampo = ExtraeCampo(dsPredeterminados.Tables(0).Rows(0).Item("MostrarCodBarrasProveedorVentas"), False)
            If MostrarCampo Then
                cCodBarrasProveedor.Visible = True
            Else
                cCodBarrasProveedor.Visible = False
            End If

            'Serie de Devolucion
            SerieDevolucion = ExtraeCampo(dsPredeterminados.Tables(0).Rows(0).Item("SerieDevolucionesVentas"), "D")
        End If
    End Sub

    ''' <summary>
    ''' All header cells share one context menu. An item is added only for a column that has a
    ''' header text, has an index above 1, and is in columnasExcluidas. Each item takes the header
    ''' text as its label and is checked when the column is visible.
    ''' </summary>
    Private Sub CargarConfiguracionTabla()
        Dim contextMenu As New ContextMenuStrip
        Dim columnasExcluidas As New ArrayList
        Dim menuColumna As ToolStripMenuItem

        ' The colour and size columns get menu items only when moduloSinTallaColor is off. This is
        ' the same flag that hides them in ConfiguracionVersionModulos.
        If Not moduloSinTallaColor Then
            columnasExcluidas.Add(cColor)
            columnasExcluidas.Add(cTalla)
        End If
        columnasExcluidas.Add(cCodBarras)
        columnasExcluidas.Add(cArticulo)
        columnasExcluidas.Add(cCantidad)
        columnasExcluidas.Add(CMedida)
        ' The commission columns and the served and reserved quantity columns are offered only
        ' outside VersionRepresentantes. In that version ConfiguracionVersionModulos hides the
        ' served and reserved columns.
        If Not VersionRepresentantes Then
            columnasExcluidas.Add(cPorcCom)
            columnasExcluidas.Add(cValCom)
            columnasExcluidas.Add(cCantidadServida)
            columnasExcluidas.Add(cCantidadReservada)
        End If

        'Crear opciones del menú
        For Each columna As DataGridViewColumn In dgConceptos.Columns
            columna.HeaderCell.ContextMenuStrip = contextMenu
            ' The conditions are joined with And, not AndAlso, so all three are evaluated for
            ' every column.
            If Not columna.HeaderText = "" And columna.Index > 1 And columnasExcluidas.Contains(columna) Then
                menuColumna = New ToolStripMenuItem
                menuColumna.Text = columna.HeaderText
                menuColumna.Checked = columna.Visible
                contextMenu.Items.Add(menuColumna)
            End If
        Next
        ' A new menu is built on each call, so the handler is attached once per menu.
        AddHandler contextMenu.ItemClicked, AddressOf MostrarOcultarColumna
    End Sub
    Private Sub dlgPedido_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Pedido holds an empty order until one of the sources below replaces it.
        Me.Pedido = New clsPedidoSalida

        ConfiguracionVersionModulos()
        ' In VersionRepresentantes this step is skipped. The availability button and the
        ' quantities column then keep their designer visibility, and ConfiguracionVersionModulos
        ' hides btnGenerarPedidoProveedor.
        If Not VersionRepresentantes Then
            CargarConfiguracionGeneral()
        End If

        CargaValoresPredeterminados()
        Habilitar(False)

        ' BloqueoCalculos stays set only while the combos are filled, and it is cleared before the
        ' grid menu is built.
        BloqueoCalculos = True
        'Cargar Combos----
        CargarCombos()
        CargarComboSeries()
        CargarComboRepresentantes()
        CargarComboTransportistas()
        CargarComboTarifas()
        CargarComboDivisas()
        BloqueoCalculos = False

        ' This runs after column visibility has been set by the module and configuration steps, so
        ' each menu item's check mark matches what is shown.
        CargarConfiguracionTabla()

        chValorado.Checked = False
        EstadoControlesValoraciones()

        dgConceptos.Columns(cMotivoDevolucion.Name).Visible = False
        CambioVisualizacionDivisa()

        ' The first series is selected again after the other setup steps, even though
        ' CargarComboSeries already selected it.
        If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0

        lbRiesgoExcedido.Tag = False
        ' Sources are tried in this order: quotes in dtPresupuestos (editable), then an order
        ' number in NPedidoCargar (read-only), then the dataset in dsXMLPedidoPDACargar
        ' (read-only, printing only). When none is present, Nuevo starts a blank order.
        If dtPresupuestos.Rows.Count > 0 Then
            'PasarPresupuestoAPedido
            Me.Pedido = New clsPedidoSalida(dtPresupuestos)
            ActualizarDatosControles()
            Habilitar(True)
        Else
            If Not NPedidoCargar = "" Then
                Me.Pedido = New clsPedidoSalida(NPedidoCargar)
                ActualizarDatosControles()
                Habilitar(False)
            Else
                If IsNothing(dsXMLPedidoPDACargar) Then
                    Nuevo()
                Else
                    'imprimir pedidos pda
                    Me.Pedido = New clsPedidoSalida(dsXMLPedidoPDACargar, "A", True)
                    ActualizarDatosControles()
                    Habilitar(False)
                    ' For this source, New and Modify are disabled so the order can only be
                    ' printed.
                    btnNuevo.Enabled = False
                    btnModificar.Enabled = False
                    btnImprimir.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only visibility, enabled state and positions are changed here. Because VersionRepresentantes
    ''' is checked after moduloRepresentantes, its settings override the earlier ones for
    ''' gbRepresentante.
    ''' </summary>
    Private Sub ConfiguracionVersionModulos()
        If VersionAutonomos Then
            CMedida.Visible = False
            cTasas.Visible = False
            cTotalTasas.Visible = False
            cTotalTasasDivisa.Visible = False
        End If
        If moduloSinTallaColor Then
            cTalla.Visible = False
            cColor.Visible = False
        End If
        If Not moduloRepresentantes Then
            gbRepresentante.Visible = False
            cPorcCom.Visible = False
            cValCom.Visible = False
        End If
        If VersionRepresentantes Then
            ckNuevoCliente.Visible = True
            btnExportarPedido.Visible = True
            btnBuscadorVisual.Visible = True
            cbSerie.Visible = False
            ckDevolucion.Visible = False
            btnBuscarRepresentante.Visible = False
            btnRepresentantes.Visible = False
            gbRepresentante.Enabled = False
            ' With cbSerie and the representative buttons hidden, lbCodigo and btnBuscadorVisual
            ' are moved to fixed coordinates.
            lbCodigo.Location = New Point(125, 20)
            btnRiesgoCliente.Visible = False
            btnBuscadorVisual.Location = New Point(99, 0)
            cCantidadReservada.Visible = False
            cCantidadServida.Visible = False

            btnGenerarPedidoProveedor.Visible = False
            btnTransportistas.Visible = False
            btnFPago.Visible = False
            pRepresentanteDivisa.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The availability button, the quantities column and the supplier-order button are shown only
    ''' when both options are true. If either option is false, all three are hidden.
    ''' </summary>
    Private Sub CargarConfiguracionGeneral()
        If Aplicacion.CargarStockDisponibleAlbaranarPedidos And Aplicacion.ControlarPrioridadPedidos Then
            btnRevisarDisponibilidad.Visible = True
            dgConceptos.Columns(cVerCantidadesPedidos.Name).Visible = True
            cVerCantidadesPedidos.FlatStyle = FlatStyle.Flat
            btnGenerarPedidoProveedor.Visible = True
        Else
            btnRevisarDisponibilidad.Visible = False
            dgConceptos.Columns(cVerCantidadesPedidos.Name).Visible = False
            btnGenerarPedidoProveedor.Visible = False
        End If
    End Sub
#End Region

End Class
