Partial Class frmDetalleFactura
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDetalleFactura))
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton()
        Me.btnModificar = New System.Windows.Forms.ToolStripButton()
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton()
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtCliente = New System.Windows.Forms.TextBox()
        Me.lbRiesgoExcedido = New System.Windows.Forms.Label()
        Me.btnRiesgoCliente = New System.Windows.Forms.Button()
        Me.btnBuscarCliente = New System.Windows.Forms.Button()
        Me.btnClientes = New System.Windows.Forms.Button()
        Me.txtNCliente = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnComprobarHuecos = New System.Windows.Forms.Button()
        Me.PanelFacturaRectificar = New System.Windows.Forms.Panel()
        Me.btnBuscarFacturaRectificar = New System.Windows.Forms.Button()
        Me.txtNFacturaRectificar = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ckDevolucion = New System.Windows.Forms.CheckBox()
        Me.chIvaXLinea = New System.Windows.Forms.CheckBox()
        Me.chDescuento2 = New System.Windows.Forms.CheckBox()
        Me.lbProforma = New System.Windows.Forms.Label()
        Me.chDescuento = New System.Windows.Forms.CheckBox()
        Me.cbSerie = New System.Windows.Forms.ComboBox()
        Me.dtFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbNFactura = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelTipoCalculoDescuento = New System.Windows.Forms.Panel()
        Me.cbTipoCalculoDescuentos = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chImprimirObservaciones = New System.Windows.Forms.CheckBox()
        Me.txtObservaciones = New System.Windows.Forms.TextBox()
        Me.btnAñadirAlbaran = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.lstIva = New System.Windows.Forms.DataGridView()
        Me.cNTipoIvaDetIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cBaseImponibleDetIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNombreTipoIvaDetIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCuotaIvaDetIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCuotaRecargoDetIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CTotalDetIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pIva = New System.Windows.Forms.Panel()
        Me.cbTipoIVA = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.frResumen = New System.Windows.Forms.GroupBox()
        Me.txtDtoPPago = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtPortes = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lbBase = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lbImporteDto = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbImporteRecargo = New System.Windows.Forms.Label()
        Me.lbImporteRetencion = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cbTipoRetencion = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbBase2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lbTotal = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbImporteIVA = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.frVencimientos = New System.Windows.Forms.GroupBox()
        Me.btnCancelarEntregas = New System.Windows.Forms.Button()
        Me.dgVencimientos = New System.Windows.Forms.DataGridView()
        Me.cClase = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cNumero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFecha = New DataGridDatePickerColumna()
        Me.cTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTotalDivisa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnEliminarVto = New System.Windows.Forms.Button()
        Me.btnAñadirVto = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.lblTotalVencim = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cbCuentas = New System.Windows.Forms.ComboBox()
        Me.frFormaPago = New System.Windows.Forms.GroupBox()
        Me.btnBuscarFPago = New System.Windows.Forms.Button()
        Me.cbFormaPago = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.btnFPago = New System.Windows.Forms.Button()
        Me.lbNFPago = New System.Windows.Forms.Label()
        Me.lbFPago = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnBuscarArticulo = New System.Windows.Forms.Button()
        Me.btnEliminarArticulo = New System.Windows.Forms.Button()
        Me.btnAñadirArticulo = New System.Windows.Forms.Button()
        Me.btnRepresentantes = New System.Windows.Forms.Button()
        Me.btnAsignarMotivoDevolucionDetalle = New System.Windows.Forms.Button()
        Me.btnBuscarRegimenEstadisticoIntrastat = New System.Windows.Forms.Button()
        Me.btnBuscarIncotermIntrastat = New System.Windows.Forms.Button()
        Me.btnBuscarPuertoIntrastat = New System.Windows.Forms.Button()
        Me.btnBuscarModoTransporteIntrastat = New System.Windows.Forms.Button()
        Me.btnBuscarNaturalezaTransaccionIntrasat = New System.Windows.Forms.Button()
        Me.btnBorrarNaturalezaTransaccionIntrasat = New System.Windows.Forms.Button()
        Me.btnBorrarModoTransporteIntrastat = New System.Windows.Forms.Button()
        Me.btnBorrarPuertoIntrastat = New System.Windows.Forms.Button()
        Me.btnBorrarIncotermIntrastat = New System.Windows.Forms.Button()
        Me.btnBorrarRegimenEstadisticoIntrastat = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridDatePickerColumna1 = New DataGridDatePickerColumna()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Clase = New DataGridCombo()
        Me.Total = New DataGridTexto()
        Me.Fecha = New DataGridCalendario()
        Me.Numero = New FormattableTextBoxColumn()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpDetalle = New System.Windows.Forms.TabPage()
        Me.dgConceptos = New System.Windows.Forms.DataGridView()
        Me.cNArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCodBarras = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCodBarras2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferenciaCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCodBarrasCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferenciaProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCodBarrasProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTalla = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMedida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadMedida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPrecio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.miCargarPrecioOriginalTarifa = New System.Windows.Forms.ToolStripMenuItem()
        Me.miCargarPrecioOfertaTarifa = New System.Windows.Forms.ToolStripMenuItem()
        Me.cTasas = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.cTotalTasas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cDto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImporteConDto1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cDto2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImporte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTipoIva = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cNTipoIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPorcCom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cValCom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNMotivoDevolucion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMotivoDevolucion = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cNAlbaran = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCoste = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPrecioTarifa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPrecioOfertaTarifa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cOfertaActivaTarifa = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cCodigoIntrastat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PanelMotivoDevolucionDefecto = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cbMotivoDevolucionDefecto = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.tpFormaPago = New System.Windows.Forms.TabPage()
        Me.gbCuentaBancaria = New System.Windows.Forms.GroupBox()
        Me.lbIBANCuenta = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtCuentaCuenta = New System.Windows.Forms.TextBox()
        Me.txtDCCuenta = New System.Windows.Forms.TextBox()
        Me.txtOficinaCuenta = New System.Windows.Forms.TextBox()
        Me.txtEntidadCuenta = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.tpDireccionEnvio = New System.Windows.Forms.TabPage()
        Me.gbDatosEnvio = New System.Windows.Forms.GroupBox()
        Me.cbDirecciones = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtPais = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtProvincia = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtPoblacion = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtCodPostal = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtDireccion = New System.Windows.Forms.TextBox()
        Me.tpObservaciones = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.tpIntrastat = New System.Windows.Forms.TabPage()
        Me.ckIncluirEnIntrastat = New System.Windows.Forms.CheckBox()
        Me.gbIntrastat = New System.Windows.Forms.GroupBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.lbNRegimenEstadisticoIntrastat = New System.Windows.Forms.Label()
        Me.lbNombreRegimenEstadisticoIntrastat = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.lbNIncotermIntrastat = New System.Windows.Forms.Label()
        Me.lbNombreIncotermIntrastat = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.lbNPuertoIntrastat = New System.Windows.Forms.Label()
        Me.lbNombrePuertoIntrastat = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.lbNModoTransporteIntrastat = New System.Windows.Forms.Label()
        Me.lbNombreModoTransporteIntrastat = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lbNNaturalezaTransaccionIntrastat = New System.Windows.Forms.Label()
        Me.lbNombreNaturalezaTransaccionIntrastat = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.pEnviando = New System.Windows.Forms.Panel()
        Me.lbEnviando = New System.Windows.Forms.Label()
        Me.gbEnvioCopiaPedido = New System.Windows.Forms.GroupBox()
        Me.btnReenviar = New System.Windows.Forms.Button()
        Me.dgHistorial = New System.Windows.Forms.DataGridView()
        Me.cHistorial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cEnviadoCliente = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cEnviadoRepresentante = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.pEnvioCopiaCliente = New System.Windows.Forms.Panel()
        Me.txtFaxEnvioCliente = New System.Windows.Forms.TextBox()
        Me.txtEmailEnvioCliente = New System.Windows.Forms.TextBox()
        Me.rbEnvioFax = New System.Windows.Forms.RadioButton()
        Me.rbEnvioCorreoPostal = New System.Windows.Forms.RadioButton()
        Me.rbEnvioEMail = New System.Windows.Forms.RadioButton()
        Me.chEnviarCopiaRepresentante = New System.Windows.Forms.CheckBox()
        Me.chEnviarCopiaCliente = New System.Windows.Forms.CheckBox()
        Me.cbRepresentante = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.gbRepresentante = New System.Windows.Forms.GroupBox()
        Me.ckImprimirRepresentante = New System.Windows.Forms.CheckBox()
        Me.btnBuscarRepresentante = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TimerLectorPuertoSerie = New System.Windows.Forms.Timer(Me.components)
        Me.TimerHistorial = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanelFacturaRectificar.SuspendLayout()
        Me.PanelTipoCalculoDescuento.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.lstIva, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pIva.SuspendLayout()
        Me.frResumen.SuspendLayout()
        Me.frVencimientos.SuspendLayout()
        CType(Me.dgVencimientos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frFormaPago.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpDetalle.SuspendLayout()
        CType(Me.dgConceptos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.PanelMotivoDevolucionDefecto.SuspendLayout()
        Me.tpFormaPago.SuspendLayout()
        Me.gbCuentaBancaria.SuspendLayout()
        Me.tpDireccionEnvio.SuspendLayout()
        Me.gbDatosEnvio.SuspendLayout()
        Me.tpObservaciones.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.tpIntrastat.SuspendLayout()
        Me.gbIntrastat.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.pEnviando.SuspendLayout()
        Me.gbEnvioCopiaPedido.SuspendLayout()
        CType(Me.dgHistorial, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pEnvioCopiaCliente.SuspendLayout()
        Me.gbRepresentante.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar, Me.ToolStripSeparator2, Me.btnImprimir})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1014, 25)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(23, 22)
        Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnNuevo
        '
        Me.btnNuevo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNuevo.Image = CType(resources.GetObject("btnNuevo.Image"), System.Drawing.Image)
        Me.btnNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(23, 22)
        Me.btnNuevo.ToolTipText = "Nuevo (F2)"
        '
        'btnModificar
        '
        Me.btnModificar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnModificar.Image = CType(resources.GetObject("btnModificar.Image"), System.Drawing.Image)
        Me.btnModificar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(23, 22)
        Me.btnModificar.Tag = ""
        Me.btnModificar.ToolTipText = "Modificar (F3)"
        '
        'btnGuardar
        '
        Me.btnGuardar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(23, 22)
        Me.btnGuardar.ToolTipText = "Guardar (F4)"
        '
        'btnCancelar
        '
        Me.btnCancelar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(23, 22)
        Me.btnCancelar.ToolTipText = "Cancela los cambios realizados y vuelve al estado inicial (ESC)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'btnImprimir
        '
        Me.btnImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimir.ToolTipText = "Imprimir (F5)"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtCliente)
        Me.GroupBox3.Controls.Add(Me.lbRiesgoExcedido)
        Me.GroupBox3.Controls.Add(Me.btnRiesgoCliente)
        Me.GroupBox3.Controls.Add(Me.btnBuscarCliente)
        Me.GroupBox3.Controls.Add(Me.btnClientes)
        Me.GroupBox3.Controls.Add(Me.txtNCliente)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 25)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1014, 43)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Datos del Cliente"
        '
        'txtCliente
        '
        Me.txtCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCliente.Location = New System.Drawing.Point(183, 16)
        Me.txtCliente.MaxLength = 150
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(521, 21)
        Me.txtCliente.TabIndex = 194
        '
        'lbRiesgoExcedido
        '
        Me.lbRiesgoExcedido.BackColor = System.Drawing.Color.LightSalmon
        Me.lbRiesgoExcedido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRiesgoExcedido.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRiesgoExcedido.Location = New System.Drawing.Point(861, 15)
        Me.lbRiesgoExcedido.Name = "lbRiesgoExcedido"
        Me.lbRiesgoExcedido.Size = New System.Drawing.Size(144, 21)
        Me.lbRiesgoExcedido.TabIndex = 193
        Me.lbRiesgoExcedido.Text = "Riesgo Excedido"
        Me.lbRiesgoExcedido.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbRiesgoExcedido.Visible = False
        '
        'btnRiesgoCliente
        '
        Me.btnRiesgoCliente.BackColor = System.Drawing.Color.White
        Me.btnRiesgoCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRiesgoCliente.Image = CType(resources.GetObject("btnRiesgoCliente.Image"), System.Drawing.Image)
        Me.btnRiesgoCliente.Location = New System.Drawing.Point(776, 15)
        Me.btnRiesgoCliente.Name = "btnRiesgoCliente"
        Me.btnRiesgoCliente.Size = New System.Drawing.Size(79, 22)
        Me.btnRiesgoCliente.TabIndex = 192
        Me.btnRiesgoCliente.TabStop = False
        Me.btnRiesgoCliente.Text = "Riesgo"
        Me.btnRiesgoCliente.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnRiesgoCliente, "Riesgo del Cliente")
        Me.btnRiesgoCliente.UseVisualStyleBackColor = False
        '
        'btnBuscarCliente
        '
        Me.btnBuscarCliente.BackColor = System.Drawing.Color.White
        Me.btnBuscarCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCliente.Image = CType(resources.GetObject("btnBuscarCliente.Image"), System.Drawing.Image)
        Me.btnBuscarCliente.Location = New System.Drawing.Point(710, 16)
        Me.btnBuscarCliente.Name = "btnBuscarCliente"
        Me.btnBuscarCliente.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarCliente.TabIndex = 158
        Me.ToolTip1.SetToolTip(Me.btnBuscarCliente, "Buscar Cliente")
        Me.btnBuscarCliente.UseVisualStyleBackColor = False
        '
        'btnClientes
        '
        Me.btnClientes.BackColor = System.Drawing.Color.White
        Me.btnClientes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClientes.Image = CType(resources.GetObject("btnClientes.Image"), System.Drawing.Image)
        Me.btnClientes.Location = New System.Drawing.Point(743, 16)
        Me.btnClientes.Name = "btnClientes"
        Me.btnClientes.Size = New System.Drawing.Size(27, 21)
        Me.btnClientes.TabIndex = 110
        Me.btnClientes.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnClientes, "Crear Clientes")
        Me.btnClientes.UseVisualStyleBackColor = False
        '
        'txtNCliente
        '
        Me.txtNCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNCliente.Location = New System.Drawing.Point(97, 16)
        Me.txtNCliente.MaxLength = 6
        Me.txtNCliente.Name = "txtNCliente"
        Me.txtNCliente.Size = New System.Drawing.Size(80, 21)
        Me.txtNCliente.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 13)
        Me.Label6.TabIndex = 83
        Me.Label6.Text = "Cód. Cliente:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnComprobarHuecos)
        Me.GroupBox1.Controls.Add(Me.PanelFacturaRectificar)
        Me.GroupBox1.Controls.Add(Me.ckDevolucion)
        Me.GroupBox1.Controls.Add(Me.chIvaXLinea)
        Me.GroupBox1.Controls.Add(Me.chDescuento2)
        Me.GroupBox1.Controls.Add(Me.lbProforma)
        Me.GroupBox1.Controls.Add(Me.chDescuento)
        Me.GroupBox1.Controls.Add(Me.cbSerie)
        Me.GroupBox1.Controls.Add(Me.dtFecha)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lbNFactura)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.PanelTipoCalculoDescuento)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(598, 100)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Datos de la Factura"
        '
        'btnComprobarHuecos
        '
        Me.btnComprobarHuecos.BackColor = System.Drawing.Color.White
        Me.btnComprobarHuecos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComprobarHuecos.Image = CType(resources.GetObject("btnComprobarHuecos.Image"), System.Drawing.Image)
        Me.btnComprobarHuecos.Location = New System.Drawing.Point(212, 19)
        Me.btnComprobarHuecos.Name = "btnComprobarHuecos"
        Me.btnComprobarHuecos.Size = New System.Drawing.Size(27, 23)
        Me.btnComprobarHuecos.TabIndex = 220
        Me.ToolTip1.SetToolTip(Me.btnComprobarHuecos, "Comprobar Huecos de Facturación de la serie y fecha actuales")
        Me.btnComprobarHuecos.UseVisualStyleBackColor = False
        '
        'PanelFacturaRectificar
        '
        Me.PanelFacturaRectificar.Controls.Add(Me.btnBuscarFacturaRectificar)
        Me.PanelFacturaRectificar.Controls.Add(Me.txtNFacturaRectificar)
        Me.PanelFacturaRectificar.Controls.Add(Me.Label25)
        Me.PanelFacturaRectificar.Location = New System.Drawing.Point(420, 43)
        Me.PanelFacturaRectificar.Name = "PanelFacturaRectificar"
        Me.PanelFacturaRectificar.Size = New System.Drawing.Size(173, 23)
        Me.PanelFacturaRectificar.TabIndex = 219
        Me.PanelFacturaRectificar.Visible = False
        '
        'btnBuscarFacturaRectificar
        '
        Me.btnBuscarFacturaRectificar.BackColor = System.Drawing.Color.White
        Me.btnBuscarFacturaRectificar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarFacturaRectificar.Image = CType(resources.GetObject("btnBuscarFacturaRectificar.Image"), System.Drawing.Image)
        Me.btnBuscarFacturaRectificar.Location = New System.Drawing.Point(145, 0)
        Me.btnBuscarFacturaRectificar.Name = "btnBuscarFacturaRectificar"
        Me.btnBuscarFacturaRectificar.Size = New System.Drawing.Size(27, 23)
        Me.btnBuscarFacturaRectificar.TabIndex = 218
        Me.btnBuscarFacturaRectificar.UseVisualStyleBackColor = False
        '
        'txtNFacturaRectificar
        '
        Me.txtNFacturaRectificar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNFacturaRectificar.Location = New System.Drawing.Point(75, 1)
        Me.txtNFacturaRectificar.MaxLength = 7
        Me.txtNFacturaRectificar.Name = "txtNFacturaRectificar"
        Me.txtNFacturaRectificar.Size = New System.Drawing.Size(68, 21)
        Me.txtNFacturaRectificar.TabIndex = 217
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(2, 6)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(71, 13)
        Me.Label25.TabIndex = 216
        Me.Label25.Text = "Fac. Rectif:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckDevolucion
        '
        Me.ckDevolucion.AutoSize = True
        Me.ckDevolucion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckDevolucion.Location = New System.Drawing.Point(332, 48)
        Me.ckDevolucion.Name = "ckDevolucion"
        Me.ckDevolucion.Size = New System.Drawing.Size(89, 17)
        Me.ckDevolucion.TabIndex = 214
        Me.ckDevolucion.Text = "Devolución"
        '
        'chIvaXLinea
        '
        Me.chIvaXLinea.AutoSize = True
        Me.chIvaXLinea.Checked = True
        Me.chIvaXLinea.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chIvaXLinea.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chIvaXLinea.Location = New System.Drawing.Point(11, 48)
        Me.chIvaXLinea.Name = "chIvaXLinea"
        Me.chIvaXLinea.Size = New System.Drawing.Size(99, 17)
        Me.chIvaXLinea.TabIndex = 213
        Me.chIvaXLinea.Text = "Iva por linea"
        '
        'chDescuento2
        '
        Me.chDescuento2.AutoSize = True
        Me.chDescuento2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chDescuento2.Location = New System.Drawing.Point(153, 71)
        Me.chDescuento2.Name = "chDescuento2"
        Me.chDescuento2.Size = New System.Drawing.Size(159, 17)
        Me.chDescuento2.TabIndex = 207
        Me.chDescuento2.Text = "Descuento Comercial 2"
        '
        'lbProforma
        '
        Me.lbProforma.BackColor = System.Drawing.SystemColors.Info
        Me.lbProforma.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbProforma.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProforma.Location = New System.Drawing.Point(396, 20)
        Me.lbProforma.Name = "lbProforma"
        Me.lbProforma.Size = New System.Drawing.Size(196, 21)
        Me.lbProforma.TabIndex = 177
        Me.lbProforma.Text = "PROFORMA"
        Me.lbProforma.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbProforma.Visible = False
        '
        'chDescuento
        '
        Me.chDescuento.AutoSize = True
        Me.chDescuento.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chDescuento.Location = New System.Drawing.Point(153, 48)
        Me.chDescuento.Name = "chDescuento"
        Me.chDescuento.Size = New System.Drawing.Size(148, 17)
        Me.chDescuento.TabIndex = 3
        Me.chDescuento.Text = "Descuento Comercial"
        '
        'cbSerie
        '
        Me.cbSerie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSerie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSerie.Location = New System.Drawing.Point(85, 20)
        Me.cbSerie.Name = "cbSerie"
        Me.cbSerie.Size = New System.Drawing.Size(45, 21)
        Me.cbSerie.TabIndex = 0
        '
        'dtFecha
        '
        Me.dtFecha.CustomFormat = "dd/MM/yy"
        Me.dtFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecha.Location = New System.Drawing.Point(294, 20)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Size = New System.Drawing.Size(96, 21)
        Me.dtFecha.TabIndex = 1
        Me.dtFecha.Value = New Date(2004, 7, 27, 15, 55, 42, 379)
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(248, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 15)
        Me.Label2.TabIndex = 124
        Me.Label2.Text = "Fecha:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbNFactura
        '
        Me.lbNFactura.BackColor = System.Drawing.SystemColors.Info
        Me.lbNFactura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNFactura.Location = New System.Drawing.Point(134, 20)
        Me.lbNFactura.Name = "lbNFactura"
        Me.lbNFactura.Size = New System.Drawing.Size(73, 21)
        Me.lbNFactura.TabIndex = 123
        Me.lbNFactura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 99
        Me.Label1.Text = "Nº Factura:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelTipoCalculoDescuento
        '
        Me.PanelTipoCalculoDescuento.Controls.Add(Me.cbTipoCalculoDescuentos)
        Me.PanelTipoCalculoDescuento.Controls.Add(Me.Label4)
        Me.PanelTipoCalculoDescuento.Location = New System.Drawing.Point(312, 67)
        Me.PanelTipoCalculoDescuento.Name = "PanelTipoCalculoDescuento"
        Me.PanelTipoCalculoDescuento.Size = New System.Drawing.Size(281, 24)
        Me.PanelTipoCalculoDescuento.TabIndex = 221
        Me.PanelTipoCalculoDescuento.Visible = False
        '
        'cbTipoCalculoDescuentos
        '
        Me.cbTipoCalculoDescuentos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoCalculoDescuentos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoCalculoDescuentos.Items.AddRange(New Object() {"Suma Descuentos", "Desc. En Cascada"})
        Me.cbTipoCalculoDescuentos.Location = New System.Drawing.Point(111, 1)
        Me.cbTipoCalculoDescuentos.Name = "cbTipoCalculoDescuentos"
        Me.cbTipoCalculoDescuentos.Size = New System.Drawing.Size(168, 21)
        Me.cbTipoCalculoDescuentos.TabIndex = 176
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 13)
        Me.Label4.TabIndex = 215
        Me.Label4.Text = "Tipo Calc. Desc.:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chImprimirObservaciones
        '
        Me.chImprimirObservaciones.AutoSize = True
        Me.chImprimirObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chImprimirObservaciones.Location = New System.Drawing.Point(14, 3)
        Me.chImprimirObservaciones.Name = "chImprimirObservaciones"
        Me.chImprimirObservaciones.Size = New System.Drawing.Size(164, 17)
        Me.chImprimirObservaciones.TabIndex = 4
        Me.chImprimirObservaciones.Text = "Imprimir Observaciones"
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Location = New System.Drawing.Point(3, 42)
        Me.txtObservaciones.MaxLength = 500
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(1000, 226)
        Me.txtObservaciones.TabIndex = 2
        '
        'btnAñadirAlbaran
        '
        Me.btnAñadirAlbaran.BackColor = System.Drawing.Color.White
        Me.btnAñadirAlbaran.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirAlbaran.Image = CType(resources.GetObject("btnAñadirAlbaran.Image"), System.Drawing.Image)
        Me.btnAñadirAlbaran.Location = New System.Drawing.Point(99, 0)
        Me.btnAñadirAlbaran.Name = "btnAñadirAlbaran"
        Me.btnAñadirAlbaran.Size = New System.Drawing.Size(27, 27)
        Me.btnAñadirAlbaran.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.btnAñadirAlbaran, "Añadir Albaranes")
        Me.btnAñadirAlbaran.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox9)
        Me.Panel1.Controls.Add(Me.frResumen)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 465)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1014, 203)
        Me.Panel1.TabIndex = 7
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.lstIva)
        Me.GroupBox9.Controls.Add(Me.pIva)
        Me.GroupBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox9.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(687, 203)
        Me.GroupBox9.TabIndex = 10
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Resumen IVA"
        '
        'lstIva
        '
        Me.lstIva.AllowUserToAddRows = False
        Me.lstIva.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lstIva.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNTipoIvaDetIva, Me.cBaseImponibleDetIva, Me.cNombreTipoIvaDetIva, Me.cCuotaIvaDetIva, Me.cCuotaRecargoDetIva, Me.CTotalDetIva})
        Me.lstIva.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstIva.Location = New System.Drawing.Point(3, 55)
        Me.lstIva.Name = "lstIva"
        Me.lstIva.RowHeadersWidth = 24
        Me.lstIva.Size = New System.Drawing.Size(681, 145)
        Me.lstIva.TabIndex = 153
        '
        'cNTipoIvaDetIva
        '
        Me.cNTipoIvaDetIva.HeaderText = "Column2"
        Me.cNTipoIvaDetIva.Name = "cNTipoIvaDetIva"
        Me.cNTipoIvaDetIva.ReadOnly = True
        Me.cNTipoIvaDetIva.Visible = False
        '
        'cBaseImponibleDetIva
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cBaseImponibleDetIva.DefaultCellStyle = DataGridViewCellStyle18
        Me.cBaseImponibleDetIva.HeaderText = "Base Imp."
        Me.cBaseImponibleDetIva.Name = "cBaseImponibleDetIva"
        Me.cBaseImponibleDetIva.ReadOnly = True
        Me.cBaseImponibleDetIva.Width = 90
        '
        'cNombreTipoIvaDetIva
        '
        Me.cNombreTipoIvaDetIva.HeaderText = "Tipo Iva"
        Me.cNombreTipoIvaDetIva.Name = "cNombreTipoIvaDetIva"
        Me.cNombreTipoIvaDetIva.ReadOnly = True
        Me.cNombreTipoIvaDetIva.Width = 200
        '
        'cCuotaIvaDetIva
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCuotaIvaDetIva.DefaultCellStyle = DataGridViewCellStyle19
        Me.cCuotaIvaDetIva.HeaderText = "Valor Iva."
        Me.cCuotaIvaDetIva.Name = "cCuotaIvaDetIva"
        Me.cCuotaIvaDetIva.Width = 90
        '
        'cCuotaRecargoDetIva
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCuotaRecargoDetIva.DefaultCellStyle = DataGridViewCellStyle24
        Me.cCuotaRecargoDetIva.HeaderText = "Valor Rec."
        Me.cCuotaRecargoDetIva.Name = "cCuotaRecargoDetIva"
        Me.cCuotaRecargoDetIva.ReadOnly = True
        Me.cCuotaRecargoDetIva.Width = 90
        '
        'CTotalDetIva
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CTotalDetIva.DefaultCellStyle = DataGridViewCellStyle25
        Me.CTotalDetIva.HeaderText = "Total"
        Me.CTotalDetIva.Name = "CTotalDetIva"
        Me.CTotalDetIva.ReadOnly = True
        Me.CTotalDetIva.Width = 90
        '
        'pIva
        '
        Me.pIva.Controls.Add(Me.cbTipoIVA)
        Me.pIva.Controls.Add(Me.Label26)
        Me.pIva.Dock = System.Windows.Forms.DockStyle.Top
        Me.pIva.Location = New System.Drawing.Point(3, 17)
        Me.pIva.Name = "pIva"
        Me.pIva.Size = New System.Drawing.Size(681, 38)
        Me.pIva.TabIndex = 2
        '
        'cbTipoIVA
        '
        Me.cbTipoIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoIVA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoIVA.Location = New System.Drawing.Point(55, 7)
        Me.cbTipoIVA.Name = "cbTipoIVA"
        Me.cbTipoIVA.Size = New System.Drawing.Size(213, 21)
        Me.cbTipoIVA.TabIndex = 0
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(15, 11)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(33, 13)
        Me.Label26.TabIndex = 159
        Me.Label26.Text = "IVA:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frResumen
        '
        Me.frResumen.Controls.Add(Me.txtDtoPPago)
        Me.frResumen.Controls.Add(Me.Label3)
        Me.frResumen.Controls.Add(Me.Label21)
        Me.frResumen.Controls.Add(Me.txtPortes)
        Me.frResumen.Controls.Add(Me.Label7)
        Me.frResumen.Controls.Add(Me.Label20)
        Me.frResumen.Controls.Add(Me.lbBase)
        Me.frResumen.Controls.Add(Me.Label23)
        Me.frResumen.Controls.Add(Me.Label19)
        Me.frResumen.Controls.Add(Me.lbImporteDto)
        Me.frResumen.Controls.Add(Me.Label14)
        Me.frResumen.Controls.Add(Me.Label5)
        Me.frResumen.Controls.Add(Me.lbImporteRecargo)
        Me.frResumen.Controls.Add(Me.lbImporteRetencion)
        Me.frResumen.Controls.Add(Me.Label22)
        Me.frResumen.Controls.Add(Me.cbTipoRetencion)
        Me.frResumen.Controls.Add(Me.Label13)
        Me.frResumen.Controls.Add(Me.Label15)
        Me.frResumen.Controls.Add(Me.Label8)
        Me.frResumen.Controls.Add(Me.lbBase2)
        Me.frResumen.Controls.Add(Me.Label10)
        Me.frResumen.Controls.Add(Me.Label16)
        Me.frResumen.Controls.Add(Me.lbTotal)
        Me.frResumen.Controls.Add(Me.Label18)
        Me.frResumen.Controls.Add(Me.Label12)
        Me.frResumen.Controls.Add(Me.lbImporteIVA)
        Me.frResumen.Controls.Add(Me.Label11)
        Me.frResumen.Dock = System.Windows.Forms.DockStyle.Right
        Me.frResumen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frResumen.Location = New System.Drawing.Point(687, 0)
        Me.frResumen.Name = "frResumen"
        Me.frResumen.Size = New System.Drawing.Size(327, 203)
        Me.frResumen.TabIndex = 7
        Me.frResumen.TabStop = False
        Me.frResumen.Text = "Resumen"
        '
        'txtDtoPPago
        '
        Me.txtDtoPPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDtoPPago.Location = New System.Drawing.Point(131, 63)
        Me.txtDtoPPago.MaxLength = 5
        Me.txtDtoPPago.Name = "txtDtoPPago"
        Me.txtDtoPPago.Size = New System.Drawing.Size(43, 21)
        Me.txtDtoPPago.TabIndex = 195
        Me.txtDtoPPago.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(296, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 13)
        Me.Label3.TabIndex = 194
        Me.Label3.Text = "€"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(101, 112)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(85, 13)
        Me.Label21.TabIndex = 192
        Me.Label21.Text = "Importe Iva :"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPortes
        '
        Me.txtPortes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPortes.Location = New System.Drawing.Point(192, 39)
        Me.txtPortes.MaxLength = 5
        Me.txtPortes.Name = "txtPortes"
        Me.txtPortes.Size = New System.Drawing.Size(103, 21)
        Me.txtPortes.TabIndex = 191
        Me.txtPortes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(79, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(107, 13)
        Me.Label7.TabIndex = 190
        Me.Label7.Text = "Gastos Suplidos :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(296, 90)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(14, 13)
        Me.Label20.TabIndex = 188
        Me.Label20.Text = "€"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbBase
        '
        Me.lbBase.BackColor = System.Drawing.SystemColors.Info
        Me.lbBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbBase.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBase.Location = New System.Drawing.Point(192, 86)
        Me.lbBase.Name = "lbBase"
        Me.lbBase.Size = New System.Drawing.Size(103, 20)
        Me.lbBase.TabIndex = 187
        Me.lbBase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(101, 90)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(85, 13)
        Me.Label23.TabIndex = 186
        Me.Label23.Text = "B. Imponible:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(296, 66)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 13)
        Me.Label19.TabIndex = 185
        Me.Label19.Text = "€"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbImporteDto
        '
        Me.lbImporteDto.BackColor = System.Drawing.SystemColors.Info
        Me.lbImporteDto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImporteDto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbImporteDto.Location = New System.Drawing.Point(192, 63)
        Me.lbImporteDto.Name = "lbImporteDto"
        Me.lbImporteDto.Size = New System.Drawing.Size(103, 19)
        Me.lbImporteDto.TabIndex = 184
        Me.lbImporteDto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(73, 134)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(113, 13)
        Me.Label14.TabIndex = 183
        Me.Label14.Text = "Importe Recargo :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(296, 134)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 13)
        Me.Label5.TabIndex = 182
        Me.Label5.Text = "€"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbImporteRecargo
        '
        Me.lbImporteRecargo.BackColor = System.Drawing.SystemColors.Info
        Me.lbImporteRecargo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImporteRecargo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbImporteRecargo.Location = New System.Drawing.Point(192, 131)
        Me.lbImporteRecargo.Name = "lbImporteRecargo"
        Me.lbImporteRecargo.Size = New System.Drawing.Size(103, 19)
        Me.lbImporteRecargo.TabIndex = 181
        Me.lbImporteRecargo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbImporteRetencion
        '
        Me.lbImporteRetencion.BackColor = System.Drawing.SystemColors.Info
        Me.lbImporteRetencion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImporteRetencion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbImporteRetencion.Location = New System.Drawing.Point(192, 153)
        Me.lbImporteRetencion.Name = "lbImporteRetencion"
        Me.lbImporteRetencion.Size = New System.Drawing.Size(103, 19)
        Me.lbImporteRetencion.TabIndex = 180
        Me.lbImporteRetencion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(296, 156)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(14, 13)
        Me.Label22.TabIndex = 179
        Me.Label22.Text = "€"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTipoRetencion
        '
        Me.cbTipoRetencion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoRetencion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoRetencion.Location = New System.Drawing.Point(83, 153)
        Me.cbTipoRetencion.Name = "cbTipoRetencion"
        Me.cbTipoRetencion.Size = New System.Drawing.Size(103, 21)
        Me.cbTipoRetencion.TabIndex = 177
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(174, 65)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(19, 13)
        Me.Label13.TabIndex = 169
        Me.Label13.Text = "%"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(38, 66)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(87, 13)
        Me.Label15.TabIndex = 170
        Me.Label15.Text = "Dto. p. pago :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(297, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(14, 13)
        Me.Label8.TabIndex = 167
        Me.Label8.Text = "€"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbBase2
        '
        Me.lbBase2.BackColor = System.Drawing.SystemColors.Info
        Me.lbBase2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbBase2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBase2.Location = New System.Drawing.Point(192, 17)
        Me.lbBase2.Name = "lbBase2"
        Me.lbBase2.Size = New System.Drawing.Size(103, 19)
        Me.lbBase2.TabIndex = 166
        Me.lbBase2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(128, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 13)
        Me.Label10.TabIndex = 165
        Me.Label10.Text = "Importe:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(296, 179)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(14, 13)
        Me.Label16.TabIndex = 164
        Me.Label16.Text = "€"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbTotal
        '
        Me.lbTotal.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotal.Location = New System.Drawing.Point(192, 175)
        Me.lbTotal.Name = "lbTotal"
        Me.lbTotal.Size = New System.Drawing.Size(103, 19)
        Me.lbTotal.TabIndex = 163
        Me.lbTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(100, 178)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(86, 13)
        Me.Label18.TabIndex = 162
        Me.Label18.Text = "Total Factura:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(296, 112)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(14, 13)
        Me.Label12.TabIndex = 161
        Me.Label12.Text = "€"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbImporteIVA
        '
        Me.lbImporteIVA.BackColor = System.Drawing.SystemColors.Info
        Me.lbImporteIVA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImporteIVA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbImporteIVA.Location = New System.Drawing.Point(192, 109)
        Me.lbImporteIVA.Name = "lbImporteIVA"
        Me.lbImporteIVA.Size = New System.Drawing.Size(103, 19)
        Me.lbImporteIVA.TabIndex = 160
        Me.lbImporteIVA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(11, 156)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 13)
        Me.Label11.TabIndex = 178
        Me.Label11.Text = "Retención:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frVencimientos
        '
        Me.frVencimientos.Controls.Add(Me.btnCancelarEntregas)
        Me.frVencimientos.Controls.Add(Me.dgVencimientos)
        Me.frVencimientos.Controls.Add(Me.btnEliminarVto)
        Me.frVencimientos.Controls.Add(Me.btnAñadirVto)
        Me.frVencimientos.Controls.Add(Me.Label44)
        Me.frVencimientos.Controls.Add(Me.lblTotalVencim)
        Me.frVencimientos.Controls.Add(Me.Label50)
        Me.frVencimientos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frVencimientos.Location = New System.Drawing.Point(6, 64)
        Me.frVencimientos.Name = "frVencimientos"
        Me.frVencimientos.Size = New System.Drawing.Size(438, 145)
        Me.frVencimientos.TabIndex = 6
        Me.frVencimientos.TabStop = False
        Me.frVencimientos.Text = "Vencimientos"
        '
        'btnCancelarEntregas
        '
        Me.btnCancelarEntregas.BackColor = System.Drawing.Color.White
        Me.btnCancelarEntregas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelarEntregas.Image = CType(resources.GetObject("btnCancelarEntregas.Image"), System.Drawing.Image)
        Me.btnCancelarEntregas.Location = New System.Drawing.Point(402, 86)
        Me.btnCancelarEntregas.Name = "btnCancelarEntregas"
        Me.btnCancelarEntregas.Size = New System.Drawing.Size(27, 27)
        Me.btnCancelarEntregas.TabIndex = 153
        Me.ToolTip1.SetToolTip(Me.btnCancelarEntregas, "Cancelar Entregas A Cuenta")
        Me.btnCancelarEntregas.UseVisualStyleBackColor = False
        '
        'dgVencimientos
        '
        Me.dgVencimientos.AllowUserToAddRows = False
        Me.dgVencimientos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgVencimientos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cClase, Me.cNumero, Me.cFecha, Me.cTotal, Me.cTotalDivisa})
        Me.dgVencimientos.Location = New System.Drawing.Point(6, 20)
        Me.dgVencimientos.Name = "dgVencimientos"
        Me.dgVencimientos.RowHeadersWidth = 20
        Me.dgVencimientos.Size = New System.Drawing.Size(390, 100)
        Me.dgVencimientos.TabIndex = 152
        '
        'cClase
        '
        Me.cClase.Frozen = True
        Me.cClase.HeaderText = "Clase"
        Me.cClase.Items.AddRange(New Object() {"Talón", "Pagaré", "Remesa", "Contado", "Transferencia", "Remesa Exportación"})
        Me.cClase.Name = "cClase"
        Me.cClase.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cClase.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cClase.Width = 120
        '
        'cNumero
        '
        Me.cNumero.Frozen = True
        Me.cNumero.HeaderText = "Nº"
        Me.cNumero.Name = "cNumero"
        Me.cNumero.ReadOnly = True
        Me.cNumero.Width = 30
        '
        'cFecha
        '
        Me.cFecha.Frozen = True
        Me.cFecha.HeaderText = "Fecha"
        Me.cFecha.Name = "cFecha"
        '
        'cTotal
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.Format = "0.00"
        Me.cTotal.DefaultCellStyle = DataGridViewCellStyle26
        Me.cTotal.HeaderText = "Total"
        Me.cTotal.MaxInputLength = 12
        Me.cTotal.Name = "cTotal"
        Me.cTotal.Width = 95
        '
        'cTotalDivisa
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle27.Format = "0.00"
        Me.cTotalDivisa.DefaultCellStyle = DataGridViewCellStyle27
        Me.cTotalDivisa.HeaderText = "Total"
        Me.cTotalDivisa.MaxInputLength = 12
        Me.cTotalDivisa.Name = "cTotalDivisa"
        Me.cTotalDivisa.Visible = False
        Me.cTotalDivisa.Width = 95
        '
        'btnEliminarVto
        '
        Me.btnEliminarVto.BackColor = System.Drawing.Color.White
        Me.btnEliminarVto.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarVto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarVto.Image = CType(resources.GetObject("btnEliminarVto.Image"), System.Drawing.Image)
        Me.btnEliminarVto.Location = New System.Drawing.Point(402, 53)
        Me.btnEliminarVto.Name = "btnEliminarVto"
        Me.btnEliminarVto.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminarVto.TabIndex = 2
        Me.btnEliminarVto.UseVisualStyleBackColor = False
        '
        'btnAñadirVto
        '
        Me.btnAñadirVto.BackColor = System.Drawing.Color.White
        Me.btnAñadirVto.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirVto.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirVto.Image = CType(resources.GetObject("btnAñadirVto.Image"), System.Drawing.Image)
        Me.btnAñadirVto.Location = New System.Drawing.Point(402, 20)
        Me.btnAñadirVto.Name = "btnAñadirVto"
        Me.btnAñadirVto.Size = New System.Drawing.Size(27, 27)
        Me.btnAñadirVto.TabIndex = 1
        Me.btnAñadirVto.UseVisualStyleBackColor = False
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(145, 125)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(122, 15)
        Me.Label44.TabIndex = 146
        Me.Label44.Text = "Total Vencimientos"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalVencim
        '
        Me.lblTotalVencim.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalVencim.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalVencim.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalVencim.Location = New System.Drawing.Point(271, 123)
        Me.lblTotalVencim.Name = "lblTotalVencim"
        Me.lblTotalVencim.Size = New System.Drawing.Size(105, 19)
        Me.lblTotalVencim.TabIndex = 145
        Me.lblTotalVencim.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(382, 125)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(14, 15)
        Me.Label50.TabIndex = 147
        Me.Label50.Text = "€"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(24, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 13)
        Me.Label9.TabIndex = 168
        Me.Label9.Text = "Cuenta:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbCuentas
        '
        Me.cbCuentas.Location = New System.Drawing.Point(83, 20)
        Me.cbCuentas.Name = "cbCuentas"
        Me.cbCuentas.Size = New System.Drawing.Size(404, 21)
        Me.cbCuentas.TabIndex = 0
        '
        'frFormaPago
        '
        Me.frFormaPago.Controls.Add(Me.btnBuscarFPago)
        Me.frFormaPago.Controls.Add(Me.cbFormaPago)
        Me.frFormaPago.Controls.Add(Me.Label37)
        Me.frFormaPago.Controls.Add(Me.btnFPago)
        Me.frFormaPago.Controls.Add(Me.lbNFPago)
        Me.frFormaPago.Controls.Add(Me.lbFPago)
        Me.frFormaPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frFormaPago.Location = New System.Drawing.Point(6, 6)
        Me.frFormaPago.Name = "frFormaPago"
        Me.frFormaPago.Size = New System.Drawing.Size(937, 52)
        Me.frFormaPago.TabIndex = 5
        Me.frFormaPago.TabStop = False
        Me.frFormaPago.Text = "Forma de Pago"
        '
        'btnBuscarFPago
        '
        Me.btnBuscarFPago.BackColor = System.Drawing.Color.White
        Me.btnBuscarFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarFPago.Image = CType(resources.GetObject("btnBuscarFPago.Image"), System.Drawing.Image)
        Me.btnBuscarFPago.Location = New System.Drawing.Point(867, 20)
        Me.btnBuscarFPago.Name = "btnBuscarFPago"
        Me.btnBuscarFPago.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarFPago.TabIndex = 193
        Me.btnBuscarFPago.UseVisualStyleBackColor = False
        Me.btnBuscarFPago.Visible = False
        '
        'cbFormaPago
        '
        Me.cbFormaPago.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFormaPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFormaPago.Items.AddRange(New Object() {"Contado", "Forma de Pago"})
        Me.cbFormaPago.Location = New System.Drawing.Point(112, 20)
        Me.cbFormaPago.Name = "cbFormaPago"
        Me.cbFormaPago.Size = New System.Drawing.Size(112, 21)
        Me.cbFormaPago.TabIndex = 0
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(8, 23)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(98, 13)
        Me.Label37.TabIndex = 192
        Me.Label37.Text = "Forma de Pago:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnFPago
        '
        Me.btnFPago.BackColor = System.Drawing.Color.White
        Me.btnFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFPago.Image = CType(resources.GetObject("btnFPago.Image"), System.Drawing.Image)
        Me.btnFPago.Location = New System.Drawing.Point(900, 20)
        Me.btnFPago.Name = "btnFPago"
        Me.btnFPago.Size = New System.Drawing.Size(31, 21)
        Me.btnFPago.TabIndex = 2
        Me.btnFPago.UseVisualStyleBackColor = False
        Me.btnFPago.Visible = False
        '
        'lbNFPago
        '
        Me.lbNFPago.BackColor = System.Drawing.SystemColors.Info
        Me.lbNFPago.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNFPago.Location = New System.Drawing.Point(230, 20)
        Me.lbNFPago.Name = "lbNFPago"
        Me.lbNFPago.Size = New System.Drawing.Size(35, 21)
        Me.lbNFPago.TabIndex = 190
        Me.lbNFPago.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbNFPago.Visible = False
        '
        'lbFPago
        '
        Me.lbFPago.BackColor = System.Drawing.SystemColors.Info
        Me.lbFPago.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFPago.Location = New System.Drawing.Point(271, 20)
        Me.lbFPago.Name = "lbFPago"
        Me.lbFPago.Size = New System.Drawing.Size(590, 21)
        Me.lbFPago.TabIndex = 189
        Me.lbFPago.Text = "<NINGUNA>"
        Me.lbFPago.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbFPago.Visible = False
        '
        'btnBuscarArticulo
        '
        Me.btnBuscarArticulo.BackColor = System.Drawing.Color.White
        Me.btnBuscarArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarArticulo.Image = CType(resources.GetObject("btnBuscarArticulo.Image"), System.Drawing.Image)
        Me.btnBuscarArticulo.Location = New System.Drawing.Point(0, 0)
        Me.btnBuscarArticulo.Name = "btnBuscarArticulo"
        Me.btnBuscarArticulo.Size = New System.Drawing.Size(27, 27)
        Me.btnBuscarArticulo.TabIndex = 169
        Me.ToolTip1.SetToolTip(Me.btnBuscarArticulo, "Buscar Artículo y añadir a la tabla")
        Me.btnBuscarArticulo.UseVisualStyleBackColor = False
        '
        'btnEliminarArticulo
        '
        Me.btnEliminarArticulo.BackColor = System.Drawing.Color.White
        Me.btnEliminarArticulo.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarArticulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarArticulo.Image = CType(resources.GetObject("btnEliminarArticulo.Image"), System.Drawing.Image)
        Me.btnEliminarArticulo.Location = New System.Drawing.Point(66, 0)
        Me.btnEliminarArticulo.Name = "btnEliminarArticulo"
        Me.btnEliminarArticulo.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminarArticulo.TabIndex = 168
        Me.ToolTip1.SetToolTip(Me.btnEliminarArticulo, "Eliminar Conceptos Seleccionados")
        Me.btnEliminarArticulo.UseVisualStyleBackColor = False
        '
        'btnAñadirArticulo
        '
        Me.btnAñadirArticulo.BackColor = System.Drawing.Color.White
        Me.btnAñadirArticulo.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirArticulo.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirArticulo.Image = CType(resources.GetObject("btnAñadirArticulo.Image"), System.Drawing.Image)
        Me.btnAñadirArticulo.Location = New System.Drawing.Point(33, 0)
        Me.btnAñadirArticulo.Name = "btnAñadirArticulo"
        Me.btnAñadirArticulo.Size = New System.Drawing.Size(27, 27)
        Me.btnAñadirArticulo.TabIndex = 167
        Me.btnAñadirArticulo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.btnAñadirArticulo, "Añadir Concepto")
        Me.btnAñadirArticulo.UseVisualStyleBackColor = False
        '
        'btnRepresentantes
        '
        Me.btnRepresentantes.BackColor = System.Drawing.Color.White
        Me.btnRepresentantes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRepresentantes.Image = CType(resources.GetObject("btnRepresentantes.Image"), System.Drawing.Image)
        Me.btnRepresentantes.Location = New System.Drawing.Point(372, 40)
        Me.btnRepresentantes.Name = "btnRepresentantes"
        Me.btnRepresentantes.Size = New System.Drawing.Size(27, 21)
        Me.btnRepresentantes.TabIndex = 175
        Me.ToolTip1.SetToolTip(Me.btnRepresentantes, "Crear Representantes")
        Me.btnRepresentantes.UseVisualStyleBackColor = False
        '
        'btnAsignarMotivoDevolucionDetalle
        '
        Me.btnAsignarMotivoDevolucionDetalle.BackColor = System.Drawing.Color.White
        Me.btnAsignarMotivoDevolucionDetalle.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAsignarMotivoDevolucionDetalle.Image = CType(resources.GetObject("btnAsignarMotivoDevolucionDetalle.Image"), System.Drawing.Image)
        Me.btnAsignarMotivoDevolucionDetalle.Location = New System.Drawing.Point(787, 2)
        Me.btnAsignarMotivoDevolucionDetalle.Name = "btnAsignarMotivoDevolucionDetalle"
        Me.btnAsignarMotivoDevolucionDetalle.Size = New System.Drawing.Size(27, 23)
        Me.btnAsignarMotivoDevolucionDetalle.TabIndex = 219
        Me.ToolTip1.SetToolTip(Me.btnAsignarMotivoDevolucionDetalle, "Actualizar Motivo a Todo el Detalle")
        Me.btnAsignarMotivoDevolucionDetalle.UseVisualStyleBackColor = False
        '
        'btnBuscarRegimenEstadisticoIntrastat
        '
        Me.btnBuscarRegimenEstadisticoIntrastat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarRegimenEstadisticoIntrastat.Image = CType(resources.GetObject("btnBuscarRegimenEstadisticoIntrastat.Image"), System.Drawing.Image)
        Me.btnBuscarRegimenEstadisticoIntrastat.Location = New System.Drawing.Point(715, 119)
        Me.btnBuscarRegimenEstadisticoIntrastat.Name = "btnBuscarRegimenEstadisticoIntrastat"
        Me.btnBuscarRegimenEstadisticoIntrastat.Size = New System.Drawing.Size(27, 24)
        Me.btnBuscarRegimenEstadisticoIntrastat.TabIndex = 297
        Me.btnBuscarRegimenEstadisticoIntrastat.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnBuscarRegimenEstadisticoIntrastat, "Buscar y cargar")
        '
        'btnBuscarIncotermIntrastat
        '
        Me.btnBuscarIncotermIntrastat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarIncotermIntrastat.Image = CType(resources.GetObject("btnBuscarIncotermIntrastat.Image"), System.Drawing.Image)
        Me.btnBuscarIncotermIntrastat.Location = New System.Drawing.Point(715, 93)
        Me.btnBuscarIncotermIntrastat.Name = "btnBuscarIncotermIntrastat"
        Me.btnBuscarIncotermIntrastat.Size = New System.Drawing.Size(27, 24)
        Me.btnBuscarIncotermIntrastat.TabIndex = 293
        Me.btnBuscarIncotermIntrastat.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnBuscarIncotermIntrastat, "Buscar y cargar")
        '
        'btnBuscarPuertoIntrastat
        '
        Me.btnBuscarPuertoIntrastat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarPuertoIntrastat.Image = CType(resources.GetObject("btnBuscarPuertoIntrastat.Image"), System.Drawing.Image)
        Me.btnBuscarPuertoIntrastat.Location = New System.Drawing.Point(715, 67)
        Me.btnBuscarPuertoIntrastat.Name = "btnBuscarPuertoIntrastat"
        Me.btnBuscarPuertoIntrastat.Size = New System.Drawing.Size(27, 24)
        Me.btnBuscarPuertoIntrastat.TabIndex = 289
        Me.btnBuscarPuertoIntrastat.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnBuscarPuertoIntrastat, "Buscar y cargar")
        '
        'btnBuscarModoTransporteIntrastat
        '
        Me.btnBuscarModoTransporteIntrastat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarModoTransporteIntrastat.Image = CType(resources.GetObject("btnBuscarModoTransporteIntrastat.Image"), System.Drawing.Image)
        Me.btnBuscarModoTransporteIntrastat.Location = New System.Drawing.Point(715, 41)
        Me.btnBuscarModoTransporteIntrastat.Name = "btnBuscarModoTransporteIntrastat"
        Me.btnBuscarModoTransporteIntrastat.Size = New System.Drawing.Size(27, 24)
        Me.btnBuscarModoTransporteIntrastat.TabIndex = 285
        Me.btnBuscarModoTransporteIntrastat.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnBuscarModoTransporteIntrastat, "Buscar y cargar")
        '
        'btnBuscarNaturalezaTransaccionIntrasat
        '
        Me.btnBuscarNaturalezaTransaccionIntrasat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarNaturalezaTransaccionIntrasat.Image = CType(resources.GetObject("btnBuscarNaturalezaTransaccionIntrasat.Image"), System.Drawing.Image)
        Me.btnBuscarNaturalezaTransaccionIntrasat.Location = New System.Drawing.Point(715, 15)
        Me.btnBuscarNaturalezaTransaccionIntrasat.Name = "btnBuscarNaturalezaTransaccionIntrasat"
        Me.btnBuscarNaturalezaTransaccionIntrasat.Size = New System.Drawing.Size(27, 24)
        Me.btnBuscarNaturalezaTransaccionIntrasat.TabIndex = 281
        Me.btnBuscarNaturalezaTransaccionIntrasat.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnBuscarNaturalezaTransaccionIntrasat, "Buscar y cargar")
        '
        'btnBorrarNaturalezaTransaccionIntrasat
        '
        Me.btnBorrarNaturalezaTransaccionIntrasat.BackColor = System.Drawing.Color.White
        Me.btnBorrarNaturalezaTransaccionIntrasat.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBorrarNaturalezaTransaccionIntrasat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBorrarNaturalezaTransaccionIntrasat.Image = CType(resources.GetObject("btnBorrarNaturalezaTransaccionIntrasat.Image"), System.Drawing.Image)
        Me.btnBorrarNaturalezaTransaccionIntrasat.Location = New System.Drawing.Point(748, 14)
        Me.btnBorrarNaturalezaTransaccionIntrasat.Name = "btnBorrarNaturalezaTransaccionIntrasat"
        Me.btnBorrarNaturalezaTransaccionIntrasat.Size = New System.Drawing.Size(27, 24)
        Me.btnBorrarNaturalezaTransaccionIntrasat.TabIndex = 301
        Me.btnBorrarNaturalezaTransaccionIntrasat.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnBorrarNaturalezaTransaccionIntrasat, "Borrar")
        Me.btnBorrarNaturalezaTransaccionIntrasat.UseVisualStyleBackColor = False
        '
        'btnBorrarModoTransporteIntrastat
        '
        Me.btnBorrarModoTransporteIntrastat.BackColor = System.Drawing.Color.White
        Me.btnBorrarModoTransporteIntrastat.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBorrarModoTransporteIntrastat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBorrarModoTransporteIntrastat.Image = CType(resources.GetObject("btnBorrarModoTransporteIntrastat.Image"), System.Drawing.Image)
        Me.btnBorrarModoTransporteIntrastat.Location = New System.Drawing.Point(748, 41)
        Me.btnBorrarModoTransporteIntrastat.Name = "btnBorrarModoTransporteIntrastat"
        Me.btnBorrarModoTransporteIntrastat.Size = New System.Drawing.Size(27, 24)
        Me.btnBorrarModoTransporteIntrastat.TabIndex = 302
        Me.btnBorrarModoTransporteIntrastat.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnBorrarModoTransporteIntrastat, "Borrar")
        Me.btnBorrarModoTransporteIntrastat.UseVisualStyleBackColor = False
        '
        'btnBorrarPuertoIntrastat
        '
        Me.btnBorrarPuertoIntrastat.BackColor = System.Drawing.Color.White
        Me.btnBorrarPuertoIntrastat.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBorrarPuertoIntrastat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBorrarPuertoIntrastat.Image = CType(resources.GetObject("btnBorrarPuertoIntrastat.Image"), System.Drawing.Image)
        Me.btnBorrarPuertoIntrastat.Location = New System.Drawing.Point(748, 67)
        Me.btnBorrarPuertoIntrastat.Name = "btnBorrarPuertoIntrastat"
        Me.btnBorrarPuertoIntrastat.Size = New System.Drawing.Size(27, 24)
        Me.btnBorrarPuertoIntrastat.TabIndex = 303
        Me.btnBorrarPuertoIntrastat.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnBorrarPuertoIntrastat, "Borrar")
        Me.btnBorrarPuertoIntrastat.UseVisualStyleBackColor = False
        '
        'btnBorrarIncotermIntrastat
        '
        Me.btnBorrarIncotermIntrastat.BackColor = System.Drawing.Color.White
        Me.btnBorrarIncotermIntrastat.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBorrarIncotermIntrastat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBorrarIncotermIntrastat.Image = CType(resources.GetObject("btnBorrarIncotermIntrastat.Image"), System.Drawing.Image)
        Me.btnBorrarIncotermIntrastat.Location = New System.Drawing.Point(748, 93)
        Me.btnBorrarIncotermIntrastat.Name = "btnBorrarIncotermIntrastat"
        Me.btnBorrarIncotermIntrastat.Size = New System.Drawing.Size(27, 24)
        Me.btnBorrarIncotermIntrastat.TabIndex = 304
        Me.btnBorrarIncotermIntrastat.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnBorrarIncotermIntrastat, "Borrar")
        Me.btnBorrarIncotermIntrastat.UseVisualStyleBackColor = False
        '
        'btnBorrarRegimenEstadisticoIntrastat
        '
        Me.btnBorrarRegimenEstadisticoIntrastat.BackColor = System.Drawing.Color.White
        Me.btnBorrarRegimenEstadisticoIntrastat.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBorrarRegimenEstadisticoIntrastat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBorrarRegimenEstadisticoIntrastat.Image = CType(resources.GetObject("btnBorrarRegimenEstadisticoIntrastat.Image"), System.Drawing.Image)
        Me.btnBorrarRegimenEstadisticoIntrastat.Location = New System.Drawing.Point(748, 119)
        Me.btnBorrarRegimenEstadisticoIntrastat.Name = "btnBorrarRegimenEstadisticoIntrastat"
        Me.btnBorrarRegimenEstadisticoIntrastat.Size = New System.Drawing.Size(27, 24)
        Me.btnBorrarRegimenEstadisticoIntrastat.TabIndex = 305
        Me.btnBorrarRegimenEstadisticoIntrastat.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnBorrarRegimenEstadisticoIntrastat, "Borrar")
        Me.btnBorrarRegimenEstadisticoIntrastat.UseVisualStyleBackColor = False
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "Cant."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 70
        '
        'DataGridDatePickerColumna1
        '
        Me.DataGridDatePickerColumna1.Frozen = True
        Me.DataGridDatePickerColumna1.HeaderText = "Fecha"
        Me.DataGridDatePickerColumna1.Name = "DataGridDatePickerColumna1"
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle29.Format = "0.00"
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn2.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 95
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn3.Frozen = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 120
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.Frozen = True
        Me.DataGridViewTextBoxColumn4.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 340
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.Frozen = True
        Me.DataGridViewTextBoxColumn5.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 85
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.Frozen = True
        Me.DataGridViewTextBoxColumn6.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 270
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn7.Frozen = True
        Me.DataGridViewTextBoxColumn7.HeaderText = "Precio"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 90
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn8.Frozen = True
        Me.DataGridViewTextBoxColumn8.HeaderText = "Dto"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 70
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn9.Frozen = True
        Me.DataGridViewTextBoxColumn9.HeaderText = "Importe"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn10.Frozen = True
        Me.DataGridViewTextBoxColumn10.HeaderText = "Nº"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 30
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "0.00"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn11.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn11.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 95
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn12.HeaderText = "Importe"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn13.HeaderText = "%Com"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 70
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn14.HeaderText = "Comis."
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'Clase
        '
        Me.Clase.Format = ""
        Me.Clase.FormatInfo = Nothing
        Me.Clase.HeaderText = "Clase"
        Me.Clase.MappingName = "Clase"
        Me.Clase.Width = 85
        '
        'Total
        '
        Me.Total.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.Total.Format = "0.00"
        Me.Total.FormatInfo = Nothing
        Me.Total.HeaderText = "Total"
        Me.Total.MappingName = "Total"
        Me.Total.Width = 75
        '
        'Fecha
        '
        Me.Fecha.Format = "{0:dd/MM/yyyy}"
        Me.Fecha.FormatInfo = Nothing
        Me.Fecha.HeaderText = "Fecha"
        Me.Fecha.MappingName = "Fecha"
        Me.Fecha.Width = 80
        '
        'Numero
        '
        Me.Numero.Format = ""
        Me.Numero.FormatInfo = Nothing
        Me.Numero.HeaderText = ">"
        Me.Numero.MappingName = "Numero"
        Me.Numero.Width = 35
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpDetalle)
        Me.TabControl1.Controls.Add(Me.tpFormaPago)
        Me.TabControl1.Controls.Add(Me.tpDireccionEnvio)
        Me.TabControl1.Controls.Add(Me.tpObservaciones)
        Me.TabControl1.Controls.Add(Me.tpIntrastat)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 168)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1014, 297)
        Me.TabControl1.TabIndex = 9
        '
        'tpDetalle
        '
        Me.tpDetalle.Controls.Add(Me.dgConceptos)
        Me.tpDetalle.Controls.Add(Me.Panel4)
        Me.tpDetalle.Location = New System.Drawing.Point(4, 22)
        Me.tpDetalle.Name = "tpDetalle"
        Me.tpDetalle.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDetalle.Size = New System.Drawing.Size(1006, 271)
        Me.tpDetalle.TabIndex = 0
        Me.tpDetalle.Text = "Detalle de la Factura"
        Me.tpDetalle.UseVisualStyleBackColor = True
        '
        'dgConceptos
        '
        Me.dgConceptos.ColumnHeadersHeight = 21
        Me.dgConceptos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgConceptos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNArticulo, Me.cReferencia, Me.cCodBarras, Me.cCodBarras2, Me.cReferenciaCliente, Me.cCodBarrasCliente, Me.cReferenciaProveedor, Me.cCodBarrasProveedor, Me.cArticulo, Me.cColor, Me.cTalla, Me.cCantidad, Me.cMedida, Me.cCantidadMedida, Me.cPrecio, Me.cTasas, Me.cTotalTasas, Me.cDto, Me.cImporteConDto1, Me.cDto2, Me.cImporte, Me.cTipoIva, Me.cNTipoIva, Me.cPorcCom, Me.cValCom, Me.cNMotivoDevolucion, Me.cMotivoDevolucion, Me.cNAlbaran, Me.cCoste, Me.cPrecioTarifa, Me.cPrecioOfertaTarifa, Me.cOfertaActivaTarifa, Me.cCodigoIntrastat})
        Me.dgConceptos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgConceptos.Location = New System.Drawing.Point(3, 36)
        Me.dgConceptos.Name = "dgConceptos"
        Me.dgConceptos.RowHeadersWidth = 43
        Me.dgConceptos.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgConceptos.Size = New System.Drawing.Size(1000, 232)
        Me.dgConceptos.TabIndex = 1
        '
        'cNArticulo
        '
        Me.cNArticulo.HeaderText = "NArticulo"
        Me.cNArticulo.Name = "cNArticulo"
        Me.cNArticulo.ReadOnly = True
        Me.cNArticulo.Visible = False
        '
        'cReferencia
        '
        Me.cReferencia.HeaderText = "Referencia"
        Me.cReferencia.Name = "cReferencia"
        '
        'cCodBarras
        '
        Me.cCodBarras.HeaderText = "Cod. Barras"
        Me.cCodBarras.Name = "cCodBarras"
        '
        'cCodBarras2
        '
        Me.cCodBarras2.HeaderText = "Cod. Bar. 2"
        Me.cCodBarras2.Name = "cCodBarras2"
        '
        'cReferenciaCliente
        '
        Me.cReferenciaCliente.HeaderText = "Ref. Cliente"
        Me.cReferenciaCliente.Name = "cReferenciaCliente"
        '
        'cCodBarrasCliente
        '
        Me.cCodBarrasCliente.HeaderText = "Cod. B. Cli."
        Me.cCodBarrasCliente.Name = "cCodBarrasCliente"
        '
        'cReferenciaProveedor
        '
        Me.cReferenciaProveedor.HeaderText = "Ref. Prov."
        Me.cReferenciaProveedor.Name = "cReferenciaProveedor"
        '
        'cCodBarrasProveedor
        '
        Me.cCodBarrasProveedor.HeaderText = "Cod. B. Prov."
        Me.cCodBarrasProveedor.Name = "cCodBarrasProveedor"
        '
        'cArticulo
        '
        Me.cArticulo.HeaderText = "Artículo"
        Me.cArticulo.Name = "cArticulo"
        Me.cArticulo.Width = 380
        '
        'cColor
        '
        Me.cColor.HeaderText = "Color"
        Me.cColor.Name = "cColor"
        '
        'cTalla
        '
        Me.cTalla.HeaderText = "Talla"
        Me.cTalla.Name = "cTalla"
        '
        'cCantidad
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidad.DefaultCellStyle = DataGridViewCellStyle30
        Me.cCantidad.HeaderText = "Cantidad"
        Me.cCantidad.Name = "cCantidad"
        Me.cCantidad.Width = 70
        '
        'cMedida
        '
        Me.cMedida.HeaderText = "Medida"
        Me.cMedida.Name = "cMedida"
        '
        'cCantidadMedida
        '
        Me.cCantidadMedida.HeaderText = "Cantidad Medida"
        Me.cCantidadMedida.Name = "cCantidadMedida"
        Me.cCantidadMedida.ReadOnly = True
        Me.cCantidadMedida.Visible = False
        '
        'cPrecio
        '
        Me.cPrecio.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecio.DefaultCellStyle = DataGridViewCellStyle31
        Me.cPrecio.HeaderText = "Precio"
        Me.cPrecio.Name = "cPrecio"
        Me.cPrecio.Width = 90
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miCargarPrecioOriginalTarifa, Me.miCargarPrecioOfertaTarifa})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(191, 48)
        '
        'miCargarPrecioOriginalTarifa
        '
        Me.miCargarPrecioOriginalTarifa.Name = "miCargarPrecioOriginalTarifa"
        Me.miCargarPrecioOriginalTarifa.Size = New System.Drawing.Size(190, 22)
        Me.miCargarPrecioOriginalTarifa.Text = "Cargar Precio Original"
        '
        'miCargarPrecioOfertaTarifa
        '
        Me.miCargarPrecioOfertaTarifa.Name = "miCargarPrecioOfertaTarifa"
        Me.miCargarPrecioOfertaTarifa.Size = New System.Drawing.Size(190, 22)
        Me.miCargarPrecioOfertaTarifa.Text = "Cargar Precio Oferta"
        '
        'cTasas
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.NullValue = "TASAS"
        Me.cTasas.DefaultCellStyle = DataGridViewCellStyle32
        Me.cTasas.HeaderText = "Tasas"
        Me.cTasas.Name = "cTasas"
        Me.cTasas.ReadOnly = True
        Me.cTasas.Width = 60
        '
        'cTotalTasas
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cTotalTasas.DefaultCellStyle = DataGridViewCellStyle33
        Me.cTotalTasas.HeaderText = "T. Tasas"
        Me.cTotalTasas.Name = "cTotalTasas"
        Me.cTotalTasas.ReadOnly = True
        Me.cTotalTasas.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cTotalTasas.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cTotalTasas.Width = 45
        '
        'cDto
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cDto.DefaultCellStyle = DataGridViewCellStyle34
        Me.cDto.HeaderText = "Dto"
        Me.cDto.Name = "cDto"
        Me.cDto.Visible = False
        Me.cDto.Width = 70
        '
        'cImporteConDto1
        '
        Me.cImporteConDto1.HeaderText = "Imp. Dto"
        Me.cImporteConDto1.Name = "cImporteConDto1"
        Me.cImporteConDto1.Visible = False
        '
        'cDto2
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cDto2.DefaultCellStyle = DataGridViewCellStyle35
        Me.cDto2.HeaderText = "Dto 2"
        Me.cDto2.Name = "cDto2"
        Me.cDto2.Visible = False
        Me.cDto2.Width = 70
        '
        'cImporte
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImporte.DefaultCellStyle = DataGridViewCellStyle36
        Me.cImporte.HeaderText = "Importe"
        Me.cImporte.Name = "cImporte"
        Me.cImporte.ReadOnly = True
        Me.cImporte.Width = 90
        '
        'cTipoIva
        '
        Me.cTipoIva.HeaderText = "Iva"
        Me.cTipoIva.Name = "cTipoIva"
        Me.cTipoIva.Width = 120
        '
        'cNTipoIva
        '
        Me.cNTipoIva.HeaderText = "Nº Tipo IVA"
        Me.cNTipoIva.Name = "cNTipoIva"
        Me.cNTipoIva.ReadOnly = True
        Me.cNTipoIva.Visible = False
        '
        'cPorcCom
        '
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPorcCom.DefaultCellStyle = DataGridViewCellStyle37
        Me.cPorcCom.HeaderText = "% Com."
        Me.cPorcCom.Name = "cPorcCom"
        Me.cPorcCom.Width = 80
        '
        'cValCom
        '
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cValCom.DefaultCellStyle = DataGridViewCellStyle38
        Me.cValCom.HeaderText = "Comis. "
        Me.cValCom.Name = "cValCom"
        '
        'cNMotivoDevolucion
        '
        Me.cNMotivoDevolucion.HeaderText = "NMotivo Devolución"
        Me.cNMotivoDevolucion.Name = "cNMotivoDevolucion"
        Me.cNMotivoDevolucion.ReadOnly = True
        Me.cNMotivoDevolucion.Visible = False
        '
        'cMotivoDevolucion
        '
        Me.cMotivoDevolucion.HeaderText = "Motivo Devolución"
        Me.cMotivoDevolucion.Name = "cMotivoDevolucion"
        Me.cMotivoDevolucion.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cMotivoDevolucion.Visible = False
        '
        'cNAlbaran
        '
        Me.cNAlbaran.HeaderText = "Nº Albarán"
        Me.cNAlbaran.Name = "cNAlbaran"
        Me.cNAlbaran.ReadOnly = True
        Me.cNAlbaran.Visible = False
        '
        'cCoste
        '
        Me.cCoste.HeaderText = "Coste"
        Me.cCoste.Name = "cCoste"
        Me.cCoste.Visible = False
        '
        'cPrecioTarifa
        '
        Me.cPrecioTarifa.HeaderText = "Precio Tarifa"
        Me.cPrecioTarifa.Name = "cPrecioTarifa"
        Me.cPrecioTarifa.ReadOnly = True
        Me.cPrecioTarifa.Visible = False
        '
        'cPrecioOfertaTarifa
        '
        Me.cPrecioOfertaTarifa.HeaderText = "Precio Oferta Tarifa"
        Me.cPrecioOfertaTarifa.Name = "cPrecioOfertaTarifa"
        Me.cPrecioOfertaTarifa.ReadOnly = True
        Me.cPrecioOfertaTarifa.Visible = False
        '
        'cOfertaActivaTarifa
        '
        Me.cOfertaActivaTarifa.HeaderText = "Oferta Activa Tarifa"
        Me.cOfertaActivaTarifa.Name = "cOfertaActivaTarifa"
        Me.cOfertaActivaTarifa.ReadOnly = True
        Me.cOfertaActivaTarifa.Visible = False
        '
        'cCodigoIntrastat
        '
        Me.cCodigoIntrastat.HeaderText = "Cód. Intrastat"
        Me.cCodigoIntrastat.Name = "cCodigoIntrastat"
        Me.cCodigoIntrastat.ReadOnly = True
        Me.cCodigoIntrastat.Visible = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.PanelMotivoDevolucionDefecto)
        Me.Panel4.Controls.Add(Me.btnBuscarArticulo)
        Me.Panel4.Controls.Add(Me.btnEliminarArticulo)
        Me.Panel4.Controls.Add(Me.btnAñadirArticulo)
        Me.Panel4.Controls.Add(Me.btnAñadirAlbaran)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1000, 33)
        Me.Panel4.TabIndex = 0
        '
        'PanelMotivoDevolucionDefecto
        '
        Me.PanelMotivoDevolucionDefecto.Controls.Add(Me.btnAsignarMotivoDevolucionDetalle)
        Me.PanelMotivoDevolucionDefecto.Controls.Add(Me.Label27)
        Me.PanelMotivoDevolucionDefecto.Controls.Add(Me.cbMotivoDevolucionDefecto)
        Me.PanelMotivoDevolucionDefecto.Controls.Add(Me.Label24)
        Me.PanelMotivoDevolucionDefecto.Location = New System.Drawing.Point(128, 0)
        Me.PanelMotivoDevolucionDefecto.Name = "PanelMotivoDevolucionDefecto"
        Me.PanelMotivoDevolucionDefecto.Size = New System.Drawing.Size(862, 28)
        Me.PanelMotivoDevolucionDefecto.TabIndex = 171
        Me.PanelMotivoDevolucionDefecto.Visible = False
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.LightSalmon
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(12, 4)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(150, 20)
        Me.Label27.TabIndex = 163
        Me.Label27.Text = "DEVOLUCIÓN"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbMotivoDevolucionDefecto
        '
        Me.cbMotivoDevolucionDefecto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMotivoDevolucionDefecto.FormattingEnabled = True
        Me.cbMotivoDevolucionDefecto.Location = New System.Drawing.Point(387, 3)
        Me.cbMotivoDevolucionDefecto.Name = "cbMotivoDevolucionDefecto"
        Me.cbMotivoDevolucionDefecto.Size = New System.Drawing.Size(394, 21)
        Me.cbMotivoDevolucionDefecto.TabIndex = 162
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(172, 6)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(209, 13)
        Me.Label24.TabIndex = 161
        Me.Label24.Text = "Motivo de Devolución Por Defecto :"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tpFormaPago
        '
        Me.tpFormaPago.Controls.Add(Me.gbCuentaBancaria)
        Me.tpFormaPago.Controls.Add(Me.frFormaPago)
        Me.tpFormaPago.Controls.Add(Me.frVencimientos)
        Me.tpFormaPago.Location = New System.Drawing.Point(4, 22)
        Me.tpFormaPago.Name = "tpFormaPago"
        Me.tpFormaPago.Padding = New System.Windows.Forms.Padding(3)
        Me.tpFormaPago.Size = New System.Drawing.Size(1006, 271)
        Me.tpFormaPago.TabIndex = 1
        Me.tpFormaPago.Text = "Forma de Pago y Vencimientos"
        Me.tpFormaPago.UseVisualStyleBackColor = True
        '
        'gbCuentaBancaria
        '
        Me.gbCuentaBancaria.Controls.Add(Me.lbIBANCuenta)
        Me.gbCuentaBancaria.Controls.Add(Me.Label29)
        Me.gbCuentaBancaria.Controls.Add(Me.txtCuentaCuenta)
        Me.gbCuentaBancaria.Controls.Add(Me.txtDCCuenta)
        Me.gbCuentaBancaria.Controls.Add(Me.txtOficinaCuenta)
        Me.gbCuentaBancaria.Controls.Add(Me.txtEntidadCuenta)
        Me.gbCuentaBancaria.Controls.Add(Me.Label28)
        Me.gbCuentaBancaria.Controls.Add(Me.Label9)
        Me.gbCuentaBancaria.Controls.Add(Me.cbCuentas)
        Me.gbCuentaBancaria.Location = New System.Drawing.Point(450, 64)
        Me.gbCuentaBancaria.Name = "gbCuentaBancaria"
        Me.gbCuentaBancaria.Size = New System.Drawing.Size(493, 145)
        Me.gbCuentaBancaria.TabIndex = 7
        Me.gbCuentaBancaria.TabStop = False
        Me.gbCuentaBancaria.Text = "Cuenta Bancaria"
        '
        'lbIBANCuenta
        '
        Me.lbIBANCuenta.BackColor = System.Drawing.SystemColors.Info
        Me.lbIBANCuenta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbIBANCuenta.Location = New System.Drawing.Point(83, 46)
        Me.lbIBANCuenta.Name = "lbIBANCuenta"
        Me.lbIBANCuenta.Size = New System.Drawing.Size(70, 21)
        Me.lbIBANCuenta.TabIndex = 199
        Me.lbIBANCuenta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(36, 50)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(41, 13)
        Me.Label29.TabIndex = 198
        Me.Label29.Text = "IBAN:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCuentaCuenta
        '
        Me.txtCuentaCuenta.Location = New System.Drawing.Point(221, 72)
        Me.txtCuentaCuenta.MaxLength = 10
        Me.txtCuentaCuenta.Name = "txtCuentaCuenta"
        Me.txtCuentaCuenta.Size = New System.Drawing.Size(89, 21)
        Me.txtCuentaCuenta.TabIndex = 197
        Me.txtCuentaCuenta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDCCuenta
        '
        Me.txtDCCuenta.Location = New System.Drawing.Point(187, 72)
        Me.txtDCCuenta.MaxLength = 2
        Me.txtDCCuenta.Name = "txtDCCuenta"
        Me.txtDCCuenta.Size = New System.Drawing.Size(28, 21)
        Me.txtDCCuenta.TabIndex = 196
        Me.txtDCCuenta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOficinaCuenta
        '
        Me.txtOficinaCuenta.Location = New System.Drawing.Point(135, 72)
        Me.txtOficinaCuenta.MaxLength = 4
        Me.txtOficinaCuenta.Name = "txtOficinaCuenta"
        Me.txtOficinaCuenta.Size = New System.Drawing.Size(46, 21)
        Me.txtOficinaCuenta.TabIndex = 195
        Me.txtOficinaCuenta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEntidadCuenta
        '
        Me.txtEntidadCuenta.Location = New System.Drawing.Point(83, 72)
        Me.txtEntidadCuenta.MaxLength = 4
        Me.txtEntidadCuenta.Name = "txtEntidadCuenta"
        Me.txtEntidadCuenta.Size = New System.Drawing.Size(46, 21)
        Me.txtEntidadCuenta.TabIndex = 193
        Me.txtEntidadCuenta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(6, 75)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(71, 13)
        Me.Label28.TabIndex = 194
        Me.Label28.Text = "Nº Cuenta:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tpDireccionEnvio
        '
        Me.tpDireccionEnvio.Controls.Add(Me.gbDatosEnvio)
        Me.tpDireccionEnvio.Location = New System.Drawing.Point(4, 22)
        Me.tpDireccionEnvio.Name = "tpDireccionEnvio"
        Me.tpDireccionEnvio.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDireccionEnvio.Size = New System.Drawing.Size(1006, 271)
        Me.tpDireccionEnvio.TabIndex = 3
        Me.tpDireccionEnvio.Text = "Dirección Envío Factura"
        Me.tpDireccionEnvio.UseVisualStyleBackColor = True
        '
        'gbDatosEnvio
        '
        Me.gbDatosEnvio.Controls.Add(Me.cbDirecciones)
        Me.gbDatosEnvio.Controls.Add(Me.Label31)
        Me.gbDatosEnvio.Controls.Add(Me.txtPais)
        Me.gbDatosEnvio.Controls.Add(Me.Label32)
        Me.gbDatosEnvio.Controls.Add(Me.Label33)
        Me.gbDatosEnvio.Controls.Add(Me.txtProvincia)
        Me.gbDatosEnvio.Controls.Add(Me.Label34)
        Me.gbDatosEnvio.Controls.Add(Me.txtPoblacion)
        Me.gbDatosEnvio.Controls.Add(Me.Label35)
        Me.gbDatosEnvio.Controls.Add(Me.txtCodPostal)
        Me.gbDatosEnvio.Controls.Add(Me.Label36)
        Me.gbDatosEnvio.Controls.Add(Me.txtDireccion)
        Me.gbDatosEnvio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbDatosEnvio.Location = New System.Drawing.Point(8, 6)
        Me.gbDatosEnvio.Name = "gbDatosEnvio"
        Me.gbDatosEnvio.Size = New System.Drawing.Size(743, 126)
        Me.gbDatosEnvio.TabIndex = 6
        Me.gbDatosEnvio.TabStop = False
        Me.gbDatosEnvio.Text = "Envío"
        '
        'cbDirecciones
        '
        Me.cbDirecciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDirecciones.FormattingEnabled = True
        Me.cbDirecciones.Location = New System.Drawing.Point(114, 20)
        Me.cbDirecciones.MaxLength = 100
        Me.cbDirecciones.Name = "cbDirecciones"
        Me.cbDirecciones.Size = New System.Drawing.Size(556, 21)
        Me.cbDirecciones.TabIndex = 160
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(11, 23)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(100, 13)
        Me.Label31.TabIndex = 199
        Me.Label31.Text = "Dirección Envío:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPais
        '
        Me.txtPais.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPais.Location = New System.Drawing.Point(447, 95)
        Me.txtPais.MaxLength = 100
        Me.txtPais.Name = "txtPais"
        Me.txtPais.Size = New System.Drawing.Size(223, 21)
        Me.txtPais.TabIndex = 5
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(406, 98)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(35, 13)
        Me.Label32.TabIndex = 198
        Me.Label32.Text = "País:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(46, 48)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(65, 13)
        Me.Label33.TabIndex = 159
        Me.Label33.Text = "Dirección:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtProvincia
        '
        Me.txtProvincia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvincia.Location = New System.Drawing.Point(114, 95)
        Me.txtProvincia.MaxLength = 100
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.Size = New System.Drawing.Size(286, 21)
        Me.txtProvincia.TabIndex = 4
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(47, 98)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(64, 13)
        Me.Label34.TabIndex = 196
        Me.Label34.Text = "Provincia:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPoblacion
        '
        Me.txtPoblacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoblacion.Location = New System.Drawing.Point(260, 70)
        Me.txtPoblacion.MaxLength = 100
        Me.txtPoblacion.Name = "txtPoblacion"
        Me.txtPoblacion.Size = New System.Drawing.Size(410, 21)
        Me.txtPoblacion.TabIndex = 3
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(189, 73)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(66, 13)
        Me.Label35.TabIndex = 194
        Me.Label35.Text = "Población:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCodPostal
        '
        Me.txtCodPostal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodPostal.Location = New System.Drawing.Point(114, 70)
        Me.txtCodPostal.MaxLength = 10
        Me.txtCodPostal.Name = "txtCodPostal"
        Me.txtCodPostal.Size = New System.Drawing.Size(69, 21)
        Me.txtCodPostal.TabIndex = 2
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(34, 73)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(77, 13)
        Me.Label36.TabIndex = 192
        Me.Label36.Text = "Cód. Postal:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDireccion
        '
        Me.txtDireccion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDireccion.Location = New System.Drawing.Point(114, 45)
        Me.txtDireccion.MaxLength = 100
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(556, 21)
        Me.txtDireccion.TabIndex = 1
        '
        'tpObservaciones
        '
        Me.tpObservaciones.Controls.Add(Me.GroupBox8)
        Me.tpObservaciones.Location = New System.Drawing.Point(4, 22)
        Me.tpObservaciones.Name = "tpObservaciones"
        Me.tpObservaciones.Size = New System.Drawing.Size(1006, 271)
        Me.tpObservaciones.TabIndex = 2
        Me.tpObservaciones.Text = "Observaciones"
        Me.tpObservaciones.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.txtObservaciones)
        Me.GroupBox8.Controls.Add(Me.Panel3)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(1006, 271)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Observaciones"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.chImprimirObservaciones)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 17)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1000, 25)
        Me.Panel3.TabIndex = 5
        '
        'tpIntrastat
        '
        Me.tpIntrastat.Controls.Add(Me.ckIncluirEnIntrastat)
        Me.tpIntrastat.Controls.Add(Me.gbIntrastat)
        Me.tpIntrastat.Location = New System.Drawing.Point(4, 22)
        Me.tpIntrastat.Name = "tpIntrastat"
        Me.tpIntrastat.Padding = New System.Windows.Forms.Padding(3)
        Me.tpIntrastat.Size = New System.Drawing.Size(1006, 271)
        Me.tpIntrastat.TabIndex = 4
        Me.tpIntrastat.Text = "Intrastat"
        Me.tpIntrastat.UseVisualStyleBackColor = True
        '
        'ckIncluirEnIntrastat
        '
        Me.ckIncluirEnIntrastat.AutoSize = True
        Me.ckIncluirEnIntrastat.Checked = True
        Me.ckIncluirEnIntrastat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckIncluirEnIntrastat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckIncluirEnIntrastat.Location = New System.Drawing.Point(17, 6)
        Me.ckIncluirEnIntrastat.Name = "ckIncluirEnIntrastat"
        Me.ckIncluirEnIntrastat.Size = New System.Drawing.Size(473, 17)
        Me.ckIncluirEnIntrastat.TabIndex = 214
        Me.ckIncluirEnIntrastat.Text = "Incluir Factura en Intrastat (Solo válido en facturas a clientes de otros paises)" &
    ""
        '
        'gbIntrastat
        '
        Me.gbIntrastat.Controls.Add(Me.btnBorrarRegimenEstadisticoIntrastat)
        Me.gbIntrastat.Controls.Add(Me.btnBorrarIncotermIntrastat)
        Me.gbIntrastat.Controls.Add(Me.btnBorrarPuertoIntrastat)
        Me.gbIntrastat.Controls.Add(Me.btnBorrarModoTransporteIntrastat)
        Me.gbIntrastat.Controls.Add(Me.btnBorrarNaturalezaTransaccionIntrasat)
        Me.gbIntrastat.Controls.Add(Me.Label41)
        Me.gbIntrastat.Controls.Add(Me.lbNRegimenEstadisticoIntrastat)
        Me.gbIntrastat.Controls.Add(Me.btnBuscarRegimenEstadisticoIntrastat)
        Me.gbIntrastat.Controls.Add(Me.lbNombreRegimenEstadisticoIntrastat)
        Me.gbIntrastat.Controls.Add(Me.Label40)
        Me.gbIntrastat.Controls.Add(Me.lbNIncotermIntrastat)
        Me.gbIntrastat.Controls.Add(Me.btnBuscarIncotermIntrastat)
        Me.gbIntrastat.Controls.Add(Me.lbNombreIncotermIntrastat)
        Me.gbIntrastat.Controls.Add(Me.Label39)
        Me.gbIntrastat.Controls.Add(Me.lbNPuertoIntrastat)
        Me.gbIntrastat.Controls.Add(Me.btnBuscarPuertoIntrastat)
        Me.gbIntrastat.Controls.Add(Me.lbNombrePuertoIntrastat)
        Me.gbIntrastat.Controls.Add(Me.Label38)
        Me.gbIntrastat.Controls.Add(Me.lbNModoTransporteIntrastat)
        Me.gbIntrastat.Controls.Add(Me.btnBuscarModoTransporteIntrastat)
        Me.gbIntrastat.Controls.Add(Me.lbNombreModoTransporteIntrastat)
        Me.gbIntrastat.Controls.Add(Me.Label30)
        Me.gbIntrastat.Controls.Add(Me.lbNNaturalezaTransaccionIntrastat)
        Me.gbIntrastat.Controls.Add(Me.btnBuscarNaturalezaTransaccionIntrasat)
        Me.gbIntrastat.Controls.Add(Me.lbNombreNaturalezaTransaccionIntrastat)
        Me.gbIntrastat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbIntrastat.Location = New System.Drawing.Point(8, 34)
        Me.gbIntrastat.Name = "gbIntrastat"
        Me.gbIntrastat.Size = New System.Drawing.Size(800, 155)
        Me.gbIntrastat.TabIndex = 188
        Me.gbIntrastat.TabStop = False
        Me.gbIntrastat.Text = "Datos Intrastat"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(59, 125)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(126, 13)
        Me.Label41.TabIndex = 300
        Me.Label41.Text = "Régimen Estadístico:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbNRegimenEstadisticoIntrastat
        '
        Me.lbNRegimenEstadisticoIntrastat.BackColor = System.Drawing.SystemColors.Info
        Me.lbNRegimenEstadisticoIntrastat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNRegimenEstadisticoIntrastat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNRegimenEstadisticoIntrastat.Location = New System.Drawing.Point(191, 121)
        Me.lbNRegimenEstadisticoIntrastat.Name = "lbNRegimenEstadisticoIntrastat"
        Me.lbNRegimenEstadisticoIntrastat.Size = New System.Drawing.Size(57, 21)
        Me.lbNRegimenEstadisticoIntrastat.TabIndex = 299
        Me.lbNRegimenEstadisticoIntrastat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbNombreRegimenEstadisticoIntrastat
        '
        Me.lbNombreRegimenEstadisticoIntrastat.BackColor = System.Drawing.SystemColors.Info
        Me.lbNombreRegimenEstadisticoIntrastat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNombreRegimenEstadisticoIntrastat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNombreRegimenEstadisticoIntrastat.Location = New System.Drawing.Point(254, 121)
        Me.lbNombreRegimenEstadisticoIntrastat.Name = "lbNombreRegimenEstadisticoIntrastat"
        Me.lbNombreRegimenEstadisticoIntrastat.Size = New System.Drawing.Size(456, 21)
        Me.lbNombreRegimenEstadisticoIntrastat.TabIndex = 298
        Me.lbNombreRegimenEstadisticoIntrastat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(121, 99)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(64, 13)
        Me.Label40.TabIndex = 296
        Me.Label40.Text = "Incoterm:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbNIncotermIntrastat
        '
        Me.lbNIncotermIntrastat.BackColor = System.Drawing.SystemColors.Info
        Me.lbNIncotermIntrastat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNIncotermIntrastat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNIncotermIntrastat.Location = New System.Drawing.Point(191, 95)
        Me.lbNIncotermIntrastat.Name = "lbNIncotermIntrastat"
        Me.lbNIncotermIntrastat.Size = New System.Drawing.Size(57, 21)
        Me.lbNIncotermIntrastat.TabIndex = 295
        Me.lbNIncotermIntrastat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbNombreIncotermIntrastat
        '
        Me.lbNombreIncotermIntrastat.BackColor = System.Drawing.SystemColors.Info
        Me.lbNombreIncotermIntrastat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNombreIncotermIntrastat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNombreIncotermIntrastat.Location = New System.Drawing.Point(254, 95)
        Me.lbNombreIncotermIntrastat.Name = "lbNombreIncotermIntrastat"
        Me.lbNombreIncotermIntrastat.Size = New System.Drawing.Size(456, 21)
        Me.lbNombreIncotermIntrastat.TabIndex = 294
        Me.lbNombreIncotermIntrastat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(59, 73)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(126, 13)
        Me.Label39.TabIndex = 292
        Me.Label39.Text = "Puerto / Aeropuerto:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbNPuertoIntrastat
        '
        Me.lbNPuertoIntrastat.BackColor = System.Drawing.SystemColors.Info
        Me.lbNPuertoIntrastat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNPuertoIntrastat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNPuertoIntrastat.Location = New System.Drawing.Point(191, 69)
        Me.lbNPuertoIntrastat.Name = "lbNPuertoIntrastat"
        Me.lbNPuertoIntrastat.Size = New System.Drawing.Size(57, 21)
        Me.lbNPuertoIntrastat.TabIndex = 291
        Me.lbNPuertoIntrastat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbNombrePuertoIntrastat
        '
        Me.lbNombrePuertoIntrastat.BackColor = System.Drawing.SystemColors.Info
        Me.lbNombrePuertoIntrastat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNombrePuertoIntrastat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNombrePuertoIntrastat.Location = New System.Drawing.Point(254, 69)
        Me.lbNombrePuertoIntrastat.Name = "lbNombrePuertoIntrastat"
        Me.lbNombrePuertoIntrastat.Size = New System.Drawing.Size(456, 21)
        Me.lbNombrePuertoIntrastat.TabIndex = 290
        Me.lbNombrePuertoIntrastat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(59, 47)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(126, 13)
        Me.Label38.TabIndex = 288
        Me.Label38.Text = "Modo de Transporte:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbNModoTransporteIntrastat
        '
        Me.lbNModoTransporteIntrastat.BackColor = System.Drawing.SystemColors.Info
        Me.lbNModoTransporteIntrastat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNModoTransporteIntrastat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNModoTransporteIntrastat.Location = New System.Drawing.Point(191, 43)
        Me.lbNModoTransporteIntrastat.Name = "lbNModoTransporteIntrastat"
        Me.lbNModoTransporteIntrastat.Size = New System.Drawing.Size(57, 21)
        Me.lbNModoTransporteIntrastat.TabIndex = 287
        Me.lbNModoTransporteIntrastat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbNombreModoTransporteIntrastat
        '
        Me.lbNombreModoTransporteIntrastat.BackColor = System.Drawing.SystemColors.Info
        Me.lbNombreModoTransporteIntrastat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNombreModoTransporteIntrastat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNombreModoTransporteIntrastat.Location = New System.Drawing.Point(254, 43)
        Me.lbNombreModoTransporteIntrastat.Name = "lbNombreModoTransporteIntrastat"
        Me.lbNombreModoTransporteIntrastat.Size = New System.Drawing.Size(456, 21)
        Me.lbNombreModoTransporteIntrastat.TabIndex = 286
        Me.lbNombreModoTransporteIntrastat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(8, 21)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(177, 13)
        Me.Label30.TabIndex = 284
        Me.Label30.Text = "Naturaleza de la Transacción:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbNNaturalezaTransaccionIntrastat
        '
        Me.lbNNaturalezaTransaccionIntrastat.BackColor = System.Drawing.SystemColors.Info
        Me.lbNNaturalezaTransaccionIntrastat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNNaturalezaTransaccionIntrastat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNNaturalezaTransaccionIntrastat.Location = New System.Drawing.Point(191, 17)
        Me.lbNNaturalezaTransaccionIntrastat.Name = "lbNNaturalezaTransaccionIntrastat"
        Me.lbNNaturalezaTransaccionIntrastat.Size = New System.Drawing.Size(57, 21)
        Me.lbNNaturalezaTransaccionIntrastat.TabIndex = 283
        Me.lbNNaturalezaTransaccionIntrastat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbNombreNaturalezaTransaccionIntrastat
        '
        Me.lbNombreNaturalezaTransaccionIntrastat.BackColor = System.Drawing.SystemColors.Info
        Me.lbNombreNaturalezaTransaccionIntrastat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNombreNaturalezaTransaccionIntrastat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNombreNaturalezaTransaccionIntrastat.Location = New System.Drawing.Point(254, 17)
        Me.lbNombreNaturalezaTransaccionIntrastat.Name = "lbNombreNaturalezaTransaccionIntrastat"
        Me.lbNombreNaturalezaTransaccionIntrastat.Size = New System.Drawing.Size(456, 21)
        Me.lbNombreNaturalezaTransaccionIntrastat.TabIndex = 282
        Me.lbNombreNaturalezaTransaccionIntrastat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.pEnviando)
        Me.TabPage1.Controls.Add(Me.gbEnvioCopiaPedido)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(1006, 271)
        Me.TabPage1.TabIndex = 5
        Me.TabPage1.Text = "Envio Copia Factura"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'pEnviando
        '
        Me.pEnviando.Controls.Add(Me.lbEnviando)
        Me.pEnviando.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pEnviando.Location = New System.Drawing.Point(0, 235)
        Me.pEnviando.Name = "pEnviando"
        Me.pEnviando.Size = New System.Drawing.Size(1006, 36)
        Me.pEnviando.TabIndex = 96
        '
        'lbEnviando
        '
        Me.lbEnviando.BackColor = System.Drawing.Color.LightBlue
        Me.lbEnviando.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbEnviando.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnviando.Location = New System.Drawing.Point(0, 0)
        Me.lbEnviando.Name = "lbEnviando"
        Me.lbEnviando.Size = New System.Drawing.Size(1006, 36)
        Me.lbEnviando.TabIndex = 94
        Me.lbEnviando.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbEnviando.Visible = False
        '
        'gbEnvioCopiaPedido
        '
        Me.gbEnvioCopiaPedido.Controls.Add(Me.btnReenviar)
        Me.gbEnvioCopiaPedido.Controls.Add(Me.dgHistorial)
        Me.gbEnvioCopiaPedido.Controls.Add(Me.pEnvioCopiaCliente)
        Me.gbEnvioCopiaPedido.Controls.Add(Me.chEnviarCopiaRepresentante)
        Me.gbEnvioCopiaPedido.Controls.Add(Me.chEnviarCopiaCliente)
        Me.gbEnvioCopiaPedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbEnvioCopiaPedido.Location = New System.Drawing.Point(6, 6)
        Me.gbEnvioCopiaPedido.Name = "gbEnvioCopiaPedido"
        Me.gbEnvioCopiaPedido.Size = New System.Drawing.Size(743, 198)
        Me.gbEnvioCopiaPedido.TabIndex = 95
        Me.gbEnvioCopiaPedido.TabStop = False
        Me.gbEnvioCopiaPedido.Text = "Envío Copia Factura"
        '
        'btnReenviar
        '
        Me.btnReenviar.Location = New System.Drawing.Point(660, 40)
        Me.btnReenviar.Name = "btnReenviar"
        Me.btnReenviar.Size = New System.Drawing.Size(75, 49)
        Me.btnReenviar.TabIndex = 5
        Me.btnReenviar.Text = "Reenviar Confirm."
        Me.btnReenviar.UseVisualStyleBackColor = True
        '
        'dgHistorial
        '
        Me.dgHistorial.AllowUserToAddRows = False
        Me.dgHistorial.AllowUserToDeleteRows = False
        Me.dgHistorial.AllowUserToOrderColumns = True
        Me.dgHistorial.AllowUserToResizeColumns = False
        Me.dgHistorial.AllowUserToResizeRows = False
        Me.dgHistorial.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgHistorial.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cHistorial, Me.cEnviadoCliente, Me.cEnviadoRepresentante})
        Me.dgHistorial.Location = New System.Drawing.Point(431, 40)
        Me.dgHistorial.Name = "dgHistorial"
        Me.dgHistorial.RowHeadersVisible = False
        Me.dgHistorial.Size = New System.Drawing.Size(223, 128)
        Me.dgHistorial.TabIndex = 4
        '
        'cHistorial
        '
        Me.cHistorial.HeaderText = "Historial Envios"
        Me.cHistorial.Name = "cHistorial"
        Me.cHistorial.ReadOnly = True
        Me.cHistorial.Width = 135
        '
        'cEnviadoCliente
        '
        Me.cEnviadoCliente.HeaderText = "Cli."
        Me.cEnviadoCliente.Name = "cEnviadoCliente"
        Me.cEnviadoCliente.ReadOnly = True
        Me.cEnviadoCliente.Width = 40
        '
        'cEnviadoRepresentante
        '
        Me.cEnviadoRepresentante.HeaderText = "Repr."
        Me.cEnviadoRepresentante.Name = "cEnviadoRepresentante"
        Me.cEnviadoRepresentante.ReadOnly = True
        Me.cEnviadoRepresentante.Width = 40
        '
        'pEnvioCopiaCliente
        '
        Me.pEnvioCopiaCliente.Controls.Add(Me.txtFaxEnvioCliente)
        Me.pEnvioCopiaCliente.Controls.Add(Me.txtEmailEnvioCliente)
        Me.pEnvioCopiaCliente.Controls.Add(Me.rbEnvioFax)
        Me.pEnvioCopiaCliente.Controls.Add(Me.rbEnvioCorreoPostal)
        Me.pEnvioCopiaCliente.Controls.Add(Me.rbEnvioEMail)
        Me.pEnvioCopiaCliente.Location = New System.Drawing.Point(21, 40)
        Me.pEnvioCopiaCliente.Name = "pEnvioCopiaCliente"
        Me.pEnvioCopiaCliente.Size = New System.Drawing.Size(404, 129)
        Me.pEnvioCopiaCliente.TabIndex = 1
        Me.pEnvioCopiaCliente.Visible = False
        '
        'txtFaxEnvioCliente
        '
        Me.txtFaxEnvioCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFaxEnvioCliente.Location = New System.Drawing.Point(46, 100)
        Me.txtFaxEnvioCliente.MaxLength = 20
        Me.txtFaxEnvioCliente.Name = "txtFaxEnvioCliente"
        Me.txtFaxEnvioCliente.Size = New System.Drawing.Size(151, 21)
        Me.txtFaxEnvioCliente.TabIndex = 4
        '
        'txtEmailEnvioCliente
        '
        Me.txtEmailEnvioCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailEnvioCliente.Location = New System.Drawing.Point(46, 26)
        Me.txtEmailEnvioCliente.MaxLength = 200
        Me.txtEmailEnvioCliente.Name = "txtEmailEnvioCliente"
        Me.txtEmailEnvioCliente.Size = New System.Drawing.Size(344, 21)
        Me.txtEmailEnvioCliente.TabIndex = 1
        '
        'rbEnvioFax
        '
        Me.rbEnvioFax.AutoSize = True
        Me.rbEnvioFax.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbEnvioFax.Location = New System.Drawing.Point(25, 77)
        Me.rbEnvioFax.Name = "rbEnvioFax"
        Me.rbEnvioFax.Size = New System.Drawing.Size(103, 17)
        Me.rbEnvioFax.TabIndex = 3
        Me.rbEnvioFax.Text = "Envío por Fax"
        Me.rbEnvioFax.UseVisualStyleBackColor = True
        '
        'rbEnvioCorreoPostal
        '
        Me.rbEnvioCorreoPostal.AutoSize = True
        Me.rbEnvioCorreoPostal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbEnvioCorreoPostal.Location = New System.Drawing.Point(25, 54)
        Me.rbEnvioCorreoPostal.Name = "rbEnvioCorreoPostal"
        Me.rbEnvioCorreoPostal.Size = New System.Drawing.Size(161, 17)
        Me.rbEnvioCorreoPostal.TabIndex = 2
        Me.rbEnvioCorreoPostal.Text = "Envío por Correo Postal"
        Me.rbEnvioCorreoPostal.UseVisualStyleBackColor = True
        '
        'rbEnvioEMail
        '
        Me.rbEnvioEMail.AutoSize = True
        Me.rbEnvioEMail.Checked = True
        Me.rbEnvioEMail.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbEnvioEMail.Location = New System.Drawing.Point(25, 5)
        Me.rbEnvioEMail.Name = "rbEnvioEMail"
        Me.rbEnvioEMail.Size = New System.Drawing.Size(189, 17)
        Me.rbEnvioEMail.TabIndex = 0
        Me.rbEnvioEMail.TabStop = True
        Me.rbEnvioEMail.Text = "Envío por Correo Electrónico"
        Me.rbEnvioEMail.UseVisualStyleBackColor = True
        '
        'chEnviarCopiaRepresentante
        '
        Me.chEnviarCopiaRepresentante.AutoSize = True
        Me.chEnviarCopiaRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chEnviarCopiaRepresentante.Location = New System.Drawing.Point(21, 175)
        Me.chEnviarCopiaRepresentante.Name = "chEnviarCopiaRepresentante"
        Me.chEnviarCopiaRepresentante.Size = New System.Drawing.Size(197, 17)
        Me.chEnviarCopiaRepresentante.TabIndex = 2
        Me.chEnviarCopiaRepresentante.Text = "Enviar Copia a Representante"
        Me.chEnviarCopiaRepresentante.UseVisualStyleBackColor = True
        '
        'chEnviarCopiaCliente
        '
        Me.chEnviarCopiaCliente.AutoSize = True
        Me.chEnviarCopiaCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chEnviarCopiaCliente.Location = New System.Drawing.Point(21, 21)
        Me.chEnviarCopiaCliente.Name = "chEnviarCopiaCliente"
        Me.chEnviarCopiaCliente.Size = New System.Drawing.Size(154, 17)
        Me.chEnviarCopiaCliente.TabIndex = 0
        Me.chEnviarCopiaCliente.Text = "Enviar Copia a Cliente"
        Me.chEnviarCopiaCliente.UseVisualStyleBackColor = True
        '
        'cbRepresentante
        '
        Me.cbRepresentante.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbRepresentante.Location = New System.Drawing.Point(6, 40)
        Me.cbRepresentante.Name = "cbRepresentante"
        Me.cbRepresentante.Size = New System.Drawing.Size(327, 21)
        Me.cbRepresentante.TabIndex = 173
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(7, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(95, 13)
        Me.Label17.TabIndex = 174
        Me.Label17.Text = "Representante:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbRepresentante
        '
        Me.gbRepresentante.Controls.Add(Me.ckImprimirRepresentante)
        Me.gbRepresentante.Controls.Add(Me.btnBuscarRepresentante)
        Me.gbRepresentante.Controls.Add(Me.cbRepresentante)
        Me.gbRepresentante.Controls.Add(Me.Label17)
        Me.gbRepresentante.Controls.Add(Me.btnRepresentantes)
        Me.gbRepresentante.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbRepresentante.Location = New System.Drawing.Point(598, 0)
        Me.gbRepresentante.Name = "gbRepresentante"
        Me.gbRepresentante.Size = New System.Drawing.Size(416, 100)
        Me.gbRepresentante.TabIndex = 214
        Me.gbRepresentante.TabStop = False
        Me.gbRepresentante.Text = "Datos Representante"
        '
        'ckImprimirRepresentante
        '
        Me.ckImprimirRepresentante.AutoSize = True
        Me.ckImprimirRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckImprimirRepresentante.Location = New System.Drawing.Point(6, 67)
        Me.ckImprimirRepresentante.Name = "ckImprimirRepresentante"
        Me.ckImprimirRepresentante.Size = New System.Drawing.Size(163, 17)
        Me.ckImprimirRepresentante.TabIndex = 196
        Me.ckImprimirRepresentante.Text = "Imprimir Representante"
        '
        'btnBuscarRepresentante
        '
        Me.btnBuscarRepresentante.BackColor = System.Drawing.Color.White
        Me.btnBuscarRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarRepresentante.Image = CType(resources.GetObject("btnBuscarRepresentante.Image"), System.Drawing.Image)
        Me.btnBuscarRepresentante.Location = New System.Drawing.Point(339, 39)
        Me.btnBuscarRepresentante.Name = "btnBuscarRepresentante"
        Me.btnBuscarRepresentante.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarRepresentante.TabIndex = 195
        Me.btnBuscarRepresentante.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.gbRepresentante)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 68)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1014, 100)
        Me.Panel2.TabIndex = 10
        '
        'TimerLectorPuertoSerie
        '
        Me.TimerLectorPuertoSerie.Interval = 200
        '
        'TimerHistorial
        '
        Me.TimerHistorial.Interval = 1000
        '
        'frmDetalleFactura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 668)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmDetalleFactura"
        Me.ShowInTaskbar = False
        Me.Text = "Detalle de Factura"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PanelFacturaRectificar.ResumeLayout(False)
        Me.PanelFacturaRectificar.PerformLayout()
        Me.PanelTipoCalculoDescuento.ResumeLayout(False)
        Me.PanelTipoCalculoDescuento.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        CType(Me.lstIva, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pIva.ResumeLayout(False)
        Me.pIva.PerformLayout()
        Me.frResumen.ResumeLayout(False)
        Me.frResumen.PerformLayout()
        Me.frVencimientos.ResumeLayout(False)
        CType(Me.dgVencimientos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frFormaPago.ResumeLayout(False)
        Me.frFormaPago.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tpDetalle.ResumeLayout(False)
        CType(Me.dgConceptos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.PanelMotivoDevolucionDefecto.ResumeLayout(False)
        Me.PanelMotivoDevolucionDefecto.PerformLayout()
        Me.tpFormaPago.ResumeLayout(False)
        Me.gbCuentaBancaria.ResumeLayout(False)
        Me.gbCuentaBancaria.PerformLayout()
        Me.tpDireccionEnvio.ResumeLayout(False)
        Me.gbDatosEnvio.ResumeLayout(False)
        Me.gbDatosEnvio.PerformLayout()
        Me.tpObservaciones.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.tpIntrastat.ResumeLayout(False)
        Me.tpIntrastat.PerformLayout()
        Me.gbIntrastat.ResumeLayout(False)
        Me.gbIntrastat.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.pEnviando.ResumeLayout(False)
        Me.gbEnvioCopiaPedido.ResumeLayout(False)
        Me.gbEnvioCopiaPedido.PerformLayout()
        CType(Me.dgHistorial, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pEnvioCopiaCliente.ResumeLayout(False)
        Me.pEnvioCopiaCliente.PerformLayout()
        Me.gbRepresentante.ResumeLayout(False)
        Me.gbRepresentante.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
