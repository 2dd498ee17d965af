Partial Class dlgPresupuesto

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgPresupuesto))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton()
        Me.btnModificar = New System.Windows.Forms.ToolStripButton()
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton()
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton()
        Me.dgConceptos = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.miCargarPrecioOriginalTarifa = New System.Windows.Forms.ToolStripMenuItem()
        Me.miCargarPrecioOfertaTarifa = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.btnBuscarArticulo = New System.Windows.Forms.Button()
        Me.btnEliminarArticulo = New System.Windows.Forms.Button()
        Me.btnAñadirArticulo = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtCliente = New System.Windows.Forms.TextBox()
        Me.lbRiesgoExcedido = New System.Windows.Forms.Label()
        Me.btnRiesgoCliente = New System.Windows.Forms.Button()
        Me.btnBuscar = New System.Windows.Forms.Button()
        Me.btnClientes = New System.Windows.Forms.Button()
        Me.txtNCliente = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnBuscarTransportista = New System.Windows.Forms.Button()
        Me.btnTransportistas = New System.Windows.Forms.Button()
        Me.gbDatosPresupuesto = New System.Windows.Forms.GroupBox()
        Me.PanelTipoCalculoDescuento = New System.Windows.Forms.Panel()
        Me.cbTipoCalculoDescuentos = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chIvaXLinea = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chDescuento2 = New System.Windows.Forms.CheckBox()
        Me.chDescuento = New System.Windows.Forms.CheckBox()
        Me.cbSerie = New System.Windows.Forms.ComboBox()
        Me.lbCodigo = New System.Windows.Forms.Label()
        Me.chValorado = New System.Windows.Forms.CheckBox()
        Me.dtFechaPresupuesto = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cbRepresentante = New System.Windows.Forms.ComboBox()
        Me.btnRepresentantes = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtObservaciones = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chCopiarObservacionesAlPedido = New System.Windows.Forms.CheckBox()
        Me.chImprimirObservaciones = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.gbIVA = New System.Windows.Forms.GroupBox()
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
        Me.lbSimboloBase = New System.Windows.Forms.Label()
        Me.lbBase = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lbSimboloImporteDto = New System.Windows.Forms.Label()
        Me.lbImporteDto = New System.Windows.Forms.Label()
        Me.lbLabelImporteRecargo = New System.Windows.Forms.Label()
        Me.lbSimboloImporteRecargo = New System.Windows.Forms.Label()
        Me.lbImporteRecargo = New System.Windows.Forms.Label()
        Me.lbImporteRetencion = New System.Windows.Forms.Label()
        Me.lbSimboloImporteRetencion = New System.Windows.Forms.Label()
        Me.cbTipoRetencion = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lbSimboloBase2 = New System.Windows.Forms.Label()
        Me.lbBase2 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lbSimboloTotal = New System.Windows.Forms.Label()
        Me.lbTotal = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lbSimboloImporteIva = New System.Windows.Forms.Label()
        Me.lbImporteIVA = New System.Windows.Forms.Label()
        Me.lbLabelImporteIVA = New System.Windows.Forms.Label()
        Me.lbLabelRetencion = New System.Windows.Forms.Label()
        Me.frVencimientos = New System.Windows.Forms.GroupBox()
        Me.dgVencimientos = New System.Windows.Forms.DataGridView()
        Me.cClase = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cNumero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFecha = New GestionComercial.DataGridDatePickerColumna()
        Me.cTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTotalDivisa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnEliminarVto = New System.Windows.Forms.Button()
        Me.btnAñadirVto = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.lblTotalVencim = New System.Windows.Forms.Label()
        Me.frFormaPago = New System.Windows.Forms.GroupBox()
        Me.btnBuscarFPago = New System.Windows.Forms.Button()
        Me.cbFormaPago = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.btnFPago = New System.Windows.Forms.Button()
        Me.lbNFPago = New System.Windows.Forms.Label()
        Me.lbFPago = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpDetallePedido = New System.Windows.Forms.TabPage()
        Me.tpDatosFinancieros = New System.Windows.Forms.TabPage()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.tpEnvio = New System.Windows.Forms.TabPage()
        Me.gbDatosTransporte = New System.Windows.Forms.GroupBox()
        Me.txtObservacionesEnvio = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cbDirecciones = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtPais = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtProvincia = New System.Windows.Forms.TextBox()
        Me.txtPoblacion = New System.Windows.Forms.TextBox()
        Me.txtCodPostal = New System.Windows.Forms.TextBox()
        Me.txtDireccion = New System.Windows.Forms.TextBox()
        Me.gbTransportista = New System.Windows.Forms.GroupBox()
        Me.cbTransportista = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tpObservaciones = New System.Windows.Forms.TabPage()
        Me.gbRepresentante = New System.Windows.Forms.GroupBox()
        Me.btnBuscarRepresentante = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridDatePickerColumna1 = New DataGridDatePickerColumna()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.cDto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImporteConDto1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cDto2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImporte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTipoIva = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cNTipoIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPorcCom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cValCom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPrecioTarifa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPrecioOfertaTarifa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cOfertaActivaTarifa = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.cPrecioDivisa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImporteConDto1Divisa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImporteDivisa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbEstado = New System.Windows.Forms.Label()
        Me.dtFechaRespuesta = New System.Windows.Forms.DateTimePicker()
        Me.lblFechaRespuesta = New System.Windows.Forms.Label()
        Me.PanelTotales = New System.Windows.Forms.Panel()
        Me.lbSimboloTotalVencimientos = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cbTarifas = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.cbDivisa = New System.Windows.Forms.ComboBox()
        Me.pFactorConversion = New System.Windows.Forms.Panel()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtFactorConversion = New System.Windows.Forms.TextBox()
        Me.gbVisualizacionDivisa = New System.Windows.Forms.GroupBox()
        Me.cbVisualizacionDivisa = New System.Windows.Forms.ComboBox()
        Me.TimerLectorPuertoSerie = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1.SuspendLayout()
        CType(Me.dgConceptos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gbDatosPresupuesto.SuspendLayout()
        Me.PanelTipoCalculoDescuento.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.gbIVA.SuspendLayout()
        CType(Me.lstIva, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pIva.SuspendLayout()
        Me.frResumen.SuspendLayout()
        Me.frVencimientos.SuspendLayout()
        CType(Me.dgVencimientos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frFormaPago.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpDetallePedido.SuspendLayout()
        Me.tpDatosFinancieros.SuspendLayout()
        Me.tpEnvio.SuspendLayout()
        Me.gbDatosTransporte.SuspendLayout()
        Me.gbTransportista.SuspendLayout()
        Me.tpObservaciones.SuspendLayout()
        Me.gbRepresentante.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar, Me.ToolStripSeparator2, Me.btnImprimir})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1278, 25)
        Me.ToolStrip1.TabIndex = 0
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
        Me.btnImprimir.Size = New System.Drawing.Size(32, 22)
        '
        'ImprimirAlbaránToolStripMenuItem
        '
        '
        'ImprimirPackingListToolStripMenuItem
        '
        '
        'dgConceptos
        '
        Me.dgConceptos.ColumnHeadersHeight = 21
        Me.dgConceptos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgConceptos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cReferencia, Me.cCodBarras, Me.cCodBarras2, Me.cReferenciaCliente, Me.cCodBarrasCliente, Me.cReferenciaProveedor, Me.cCodBarrasProveedor, Me.cArticulo, Me.cColor, Me.cTalla, Me.cCantidad, Me.cMedida, Me.cCantidadMedida, Me.cPrecio, Me.cPrecioDivisa, Me.cDto, Me.cImporteConDto1, Me.cImporteConDto1Divisa, Me.cDto2, Me.cImporte, Me.cImporteDivisa, Me.cTipoIva, Me.cNTipoIva, Me.cPorcCom, Me.cValCom, Me.cPrecioTarifa, Me.cPrecioOfertaTarifa, Me.cOfertaActivaTarifa})
        Me.dgConceptos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgConceptos.Location = New System.Drawing.Point(3, 36)
        Me.dgConceptos.Name = "dgConceptos"
        Me.dgConceptos.RowHeadersWidth = 43
        Me.dgConceptos.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgConceptos.Size = New System.Drawing.Size(1264, 279)
        Me.dgConceptos.TabIndex = 1
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miCargarPrecioOriginalTarifa, Me.miCargarPrecioOfertaTarifa})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(190, 48)
        '
        'miCargarPrecioOriginalTarifa
        '
        Me.miCargarPrecioOriginalTarifa.Name = "miCargarPrecioOriginalTarifa"
        Me.miCargarPrecioOriginalTarifa.Size = New System.Drawing.Size(189, 22)
        Me.miCargarPrecioOriginalTarifa.Text = "Cargar Precio Original"
        '
        'miCargarPrecioOfertaTarifa
        '
        Me.miCargarPrecioOfertaTarifa.Name = "miCargarPrecioOfertaTarifa"
        Me.miCargarPrecioOfertaTarifa.Size = New System.Drawing.Size(189, 22)
        Me.miCargarPrecioOfertaTarifa.Text = "Cargar Precio Oferta"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnBuscarArticulo)
        Me.Panel1.Controls.Add(Me.btnEliminarArticulo)
        Me.Panel1.Controls.Add(Me.btnAñadirArticulo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1264, 33)
        Me.Panel1.TabIndex = 0
        '
        'PanelMotivoDevolucionDefecto
        '
        '
        'btnAsignarMotivoDevolucionDetalle
        '
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.LightSalmon
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(34, 4)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(150, 20)
        Me.Label27.TabIndex = 163
        Me.Label27.Text = "DEVOLUCIÓN"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbMotivoDevolucionDefecto
        '
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(194, 6)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(209, 13)
        Me.Label24.TabIndex = 161
        Me.Label24.Text = "Motivo de Devolución Por Defecto :"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.btnEliminarArticulo.Location = New System.Drawing.Point(64, 0)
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
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtCliente)
        Me.GroupBox2.Controls.Add(Me.lbRiesgoExcedido)
        Me.GroupBox2.Controls.Add(Me.btnRiesgoCliente)
        Me.GroupBox2.Controls.Add(Me.btnBuscar)
        Me.GroupBox2.Controls.Add(Me.btnClientes)
        Me.GroupBox2.Controls.Add(Me.txtNCliente)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 25)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1278, 48)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Datos del Cliente"
        '
        'txtCliente
        '
        Me.txtCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCliente.Location = New System.Drawing.Point(184, 20)
        Me.txtCliente.MaxLength = 150
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(511, 21)
        Me.txtCliente.TabIndex = 192
        '
        'lbRiesgoExcedido
        '
        Me.lbRiesgoExcedido.BackColor = System.Drawing.Color.LightSalmon
        Me.lbRiesgoExcedido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRiesgoExcedido.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRiesgoExcedido.Location = New System.Drawing.Point(852, 20)
        Me.lbRiesgoExcedido.Name = "lbRiesgoExcedido"
        Me.lbRiesgoExcedido.Size = New System.Drawing.Size(144, 21)
        Me.lbRiesgoExcedido.TabIndex = 191
        Me.lbRiesgoExcedido.Text = "Riesgo Excedido"
        Me.lbRiesgoExcedido.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbRiesgoExcedido.Visible = False
        '
        'btnRiesgoCliente
        '
        Me.btnRiesgoCliente.BackColor = System.Drawing.Color.White
        Me.btnRiesgoCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRiesgoCliente.Image = CType(resources.GetObject("btnRiesgoCliente.Image"), System.Drawing.Image)
        Me.btnRiesgoCliente.Location = New System.Drawing.Point(767, 19)
        Me.btnRiesgoCliente.Name = "btnRiesgoCliente"
        Me.btnRiesgoCliente.Size = New System.Drawing.Size(79, 23)
        Me.btnRiesgoCliente.TabIndex = 190
        Me.btnRiesgoCliente.TabStop = False
        Me.btnRiesgoCliente.Text = "Riesgo"
        Me.btnRiesgoCliente.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnRiesgoCliente, "Riesgo del Cliente")
        Me.btnRiesgoCliente.UseVisualStyleBackColor = False
        '
        'btnBuscar
        '
        Me.btnBuscar.BackColor = System.Drawing.Color.White
        Me.btnBuscar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.Location = New System.Drawing.Point(701, 19)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(27, 23)
        Me.btnBuscar.TabIndex = 157
        Me.btnBuscar.UseVisualStyleBackColor = False
        '
        'btnClientes
        '
        Me.btnClientes.BackColor = System.Drawing.Color.White
        Me.btnClientes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClientes.Image = CType(resources.GetObject("btnClientes.Image"), System.Drawing.Image)
        Me.btnClientes.Location = New System.Drawing.Point(734, 19)
        Me.btnClientes.Name = "btnClientes"
        Me.btnClientes.Size = New System.Drawing.Size(27, 23)
        Me.btnClientes.TabIndex = 2
        Me.btnClientes.TabStop = False
        Me.btnClientes.UseVisualStyleBackColor = False
        '
        'txtNCliente
        '
        Me.txtNCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNCliente.Location = New System.Drawing.Point(109, 20)
        Me.txtNCliente.MaxLength = 6
        Me.txtNCliente.Name = "txtNCliente"
        Me.txtNCliente.Size = New System.Drawing.Size(69, 21)
        Me.txtNCliente.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(22, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 15)
        Me.Label6.TabIndex = 112
        Me.Label6.Text = "Cód. Cliente:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnBuscarTransportista
        '
        Me.btnBuscarTransportista.BackColor = System.Drawing.Color.White
        Me.btnBuscarTransportista.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarTransportista.Image = CType(resources.GetObject("btnBuscarTransportista.Image"), System.Drawing.Image)
        Me.btnBuscarTransportista.Location = New System.Drawing.Point(676, 20)
        Me.btnBuscarTransportista.Name = "btnBuscarTransportista"
        Me.btnBuscarTransportista.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarTransportista.TabIndex = 158
        Me.btnBuscarTransportista.UseVisualStyleBackColor = False
        '
        'btnTransportistas
        '
        Me.btnTransportistas.BackColor = System.Drawing.Color.White
        Me.btnTransportistas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTransportistas.Image = CType(resources.GetObject("btnTransportistas.Image"), System.Drawing.Image)
        Me.btnTransportistas.Location = New System.Drawing.Point(709, 20)
        Me.btnTransportistas.Name = "btnTransportistas"
        Me.btnTransportistas.Size = New System.Drawing.Size(27, 21)
        Me.btnTransportistas.TabIndex = 123
        Me.btnTransportistas.TabStop = False
        Me.btnTransportistas.UseVisualStyleBackColor = False
        '
        'gbDatosAlbaran
        '
        Me.gbDatosPresupuesto.Controls.Add(Me.PanelTipoCalculoDescuento)
        Me.gbDatosPresupuesto.Controls.Add(Me.chIvaXLinea)
        Me.gbDatosPresupuesto.Controls.Add(Me.Label4)
        Me.gbDatosPresupuesto.Controls.Add(Me.chDescuento2)
        Me.gbDatosPresupuesto.Controls.Add(Me.chDescuento)
        Me.gbDatosPresupuesto.Controls.Add(Me.cbSerie)
        Me.gbDatosPresupuesto.Controls.Add(Me.lbCodigo)
        Me.gbDatosPresupuesto.Controls.Add(Me.chValorado)
        Me.gbDatosPresupuesto.Controls.Add(Me.dtFechaPresupuesto)
        Me.gbDatosPresupuesto.Controls.Add(Me.Label3)
        Me.gbDatosPresupuesto.Controls.Add(Me.Label1)
        Me.gbDatosPresupuesto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbDatosPresupuesto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbDatosPresupuesto.Location = New System.Drawing.Point(0, 0)
        Me.gbDatosPresupuesto.Name = "gbDatosPresupuesto"
        Me.gbDatosPresupuesto.Size = New System.Drawing.Size(1278, 75)
        Me.gbDatosPresupuesto.TabIndex = 0
        Me.gbDatosPresupuesto.TabStop = False
        Me.gbDatosPresupuesto.Text = "Datos del  Presupuesto"
        '
        'PanelTipoCalculoDescuento
        '
        Me.PanelTipoCalculoDescuento.Controls.Add(Me.cbTipoCalculoDescuentos)
        Me.PanelTipoCalculoDescuento.Controls.Add(Me.Label2)
        Me.PanelTipoCalculoDescuento.Location = New System.Drawing.Point(640, 44)
        Me.PanelTipoCalculoDescuento.Name = "PanelTipoCalculoDescuento"
        Me.PanelTipoCalculoDescuento.Size = New System.Drawing.Size(281, 24)
        Me.PanelTipoCalculoDescuento.TabIndex = 8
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 13)
        Me.Label2.TabIndex = 215
        Me.Label2.Text = "Tipo Calc. Desc.:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckDevolucion
        '
        '
        'chIvaXLinea
        '
        Me.chIvaXLinea.AutoSize = True
        Me.chIvaXLinea.Checked = True
        Me.chIvaXLinea.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chIvaXLinea.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chIvaXLinea.Location = New System.Drawing.Point(659, 24)
        Me.chIvaXLinea.Name = "chIvaXLinea"
        Me.chIvaXLinea.Size = New System.Drawing.Size(99, 17)
        Me.chIvaXLinea.TabIndex = 6
        Me.chIvaXLinea.Text = "Iva por linea"
        '
        'txtBultos
        '
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(330, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 15)
        Me.Label4.TabIndex = 208
        Me.Label4.Text = "Nº Bultos:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chDescuento2
        '
        Me.chDescuento2.AutoSize = True
        Me.chDescuento2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chDescuento2.Location = New System.Drawing.Point(473, 47)
        Me.chDescuento2.Name = "chDescuento2"
        Me.chDescuento2.Size = New System.Drawing.Size(166, 17)
        Me.chDescuento2.TabIndex = 7
        Me.chDescuento2.Text = "Aplicar Dto. Comercial 2"
        '
        'chDescuento
        '
        Me.chDescuento.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chDescuento.Location = New System.Drawing.Point(473, 24)
        Me.chDescuento.Name = "chDescuento"
        Me.chDescuento.Size = New System.Drawing.Size(155, 17)
        Me.chDescuento.TabIndex = 5
        Me.chDescuento.Text = "Aplicar Dto. Comercial"
        '
        'cbSerie
        '
        Me.cbSerie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSerie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSerie.Location = New System.Drawing.Point(109, 21)
        Me.cbSerie.Name = "cbSerie"
        Me.cbSerie.Size = New System.Drawing.Size(45, 21)
        Me.cbSerie.TabIndex = 0
        '
        'lbCodigo
        '
        Me.lbCodigo.BackColor = System.Drawing.SystemColors.Info
        Me.lbCodigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCodigo.Location = New System.Drawing.Point(156, 21)
        Me.lbCodigo.Name = "lbCodigo"
        Me.lbCodigo.Size = New System.Drawing.Size(79, 21)
        Me.lbCodigo.TabIndex = 125
        Me.lbCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chValorado
        '
        Me.chValorado.AutoSize = True
        Me.chValorado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chValorado.Location = New System.Drawing.Point(29, 49)
        Me.chValorado.Name = "chValorado"
        Me.chValorado.Size = New System.Drawing.Size(77, 17)
        Me.chValorado.TabIndex = 2
        Me.chValorado.Text = "Valorado"
        Me.chValorado.UseVisualStyleBackColor = True
        '
        'dtFecha
        '
        Me.dtFechaPresupuesto.CustomFormat = "dd/MM/yyyy"
        Me.dtFechaPresupuesto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaPresupuesto.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFechaPresupuesto.Location = New System.Drawing.Point(354, 20)
        Me.dtFechaPresupuesto.Name = "dtFechaPresupuesto"
        Me.dtFechaPresupuesto.Size = New System.Drawing.Size(93, 21)
        Me.dtFechaPresupuesto.TabIndex = 1
        Me.dtFechaPresupuesto.Value = New Date(2004, 7, 27, 15, 55, 42, 379)
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(251, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 15)
        Me.Label3.TabIndex = 193
        Me.Label3.Text = "Fecha Presupuesto :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(25, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 15)
        Me.Label1.TabIndex = 124
        Me.Label1.Text = "Nº Presupuesto :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(12, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(95, 13)
        Me.Label25.TabIndex = 177
        Me.Label25.Text = "Representante:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbRepresentante
        '
        Me.cbRepresentante.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbRepresentante.Location = New System.Drawing.Point(109, 20)
        Me.cbRepresentante.Name = "cbRepresentante"
        Me.cbRepresentante.Size = New System.Drawing.Size(586, 21)
        Me.cbRepresentante.TabIndex = 0
        '
        'btnRepresentantes
        '
        Me.btnRepresentantes.BackColor = System.Drawing.Color.White
        Me.btnRepresentantes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRepresentantes.Image = CType(resources.GetObject("btnRepresentantes.Image"), System.Drawing.Image)
        Me.btnRepresentantes.Location = New System.Drawing.Point(734, 20)
        Me.btnRepresentantes.Name = "btnRepresentantes"
        Me.btnRepresentantes.Size = New System.Drawing.Size(27, 21)
        Me.btnRepresentantes.TabIndex = 178
        Me.btnRepresentantes.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtObservaciones)
        Me.GroupBox4.Controls.Add(Me.Panel2)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1270, 318)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Observaciones"
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Location = New System.Drawing.Point(3, 42)
        Me.txtObservaciones.MaxLength = 0
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservaciones.Size = New System.Drawing.Size(1264, 273)
        Me.txtObservaciones.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.chCopiarObservacionesAlPedido)
        Me.Panel2.Controls.Add(Me.chImprimirObservaciones)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 17)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1264, 25)
        Me.Panel2.TabIndex = 4
        '
        'chCopiarObservacionesALaFactura
        '
        Me.chCopiarObservacionesAlPedido.AutoSize = True
        Me.chCopiarObservacionesAlPedido.Checked = True
        Me.chCopiarObservacionesAlPedido.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chCopiarObservacionesAlPedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCopiarObservacionesAlPedido.Location = New System.Drawing.Point(245, 3)
        Me.chCopiarObservacionesAlPedido.Name = "chCopiarObservacionesAlPedido"
        Me.chCopiarObservacionesAlPedido.Size = New System.Drawing.Size(223, 17)
        Me.chCopiarObservacionesAlPedido.TabIndex = 7
        Me.chCopiarObservacionesAlPedido.Text = "Copiar Observaciones al Pedido"
        Me.chCopiarObservacionesAlPedido.UseVisualStyleBackColor = True
        '
        'chImprimirObservaciones
        '
        Me.chImprimirObservaciones.AutoSize = True
        Me.chImprimirObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chImprimirObservaciones.Location = New System.Drawing.Point(13, 3)
        Me.chImprimirObservaciones.Name = "chImprimirObservaciones"
        Me.chImprimirObservaciones.Size = New System.Drawing.Size(164, 17)
        Me.chImprimirObservaciones.TabIndex = 6
        Me.chImprimirObservaciones.Text = "Imprimir Observaciones"
        Me.chImprimirObservaciones.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.gbIVA)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 542)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1278, 190)
        Me.Panel4.TabIndex = 9
        '
        'GroupBox9
        '
        Me.gbIVA.Controls.Add(Me.lstIva)
        Me.gbIVA.Controls.Add(Me.pIva)
        Me.gbIVA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbIVA.Location = New System.Drawing.Point(0, 0)
        Me.gbIVA.Name = "gbIVA"
        Me.gbIVA.Size = New System.Drawing.Size(954, 190)
        Me.gbIVA.TabIndex = 9
        Me.gbIVA.TabStop = False
        Me.gbIVA.Text = "Resumen IVA"
        '
        'lstIva
        '
        Me.lstIva.AllowUserToAddRows = False
        Me.lstIva.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lstIva.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNTipoIvaDetIva, Me.cBaseImponibleDetIva, Me.cNombreTipoIvaDetIva, Me.cCuotaIvaDetIva, Me.cCuotaRecargoDetIva, Me.CTotalDetIva})
        Me.lstIva.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstIva.Location = New System.Drawing.Point(3, 45)
        Me.lstIva.Name = "lstIva"
        Me.lstIva.RowHeadersWidth = 24
        Me.lstIva.Size = New System.Drawing.Size(948, 142)
        Me.lstIva.TabIndex = 152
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
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cBaseImponibleDetIva.DefaultCellStyle = DataGridViewCellStyle22
        Me.cBaseImponibleDetIva.HeaderText = "Base"
        Me.cBaseImponibleDetIva.Name = "cBaseImponibleDetIva"
        Me.cBaseImponibleDetIva.ReadOnly = True
        Me.cBaseImponibleDetIva.Width = 90
        '
        'cNombreTipoIvaDetIva
        '
        Me.cNombreTipoIvaDetIva.HeaderText = "Iva"
        Me.cNombreTipoIvaDetIva.Name = "cNombreTipoIvaDetIva"
        Me.cNombreTipoIvaDetIva.ReadOnly = True
        Me.cNombreTipoIvaDetIva.Width = 200
        '
        'cCuotaIvaDetIva
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCuotaIvaDetIva.DefaultCellStyle = DataGridViewCellStyle23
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
        Me.pIva.Size = New System.Drawing.Size(948, 28)
        Me.pIva.TabIndex = 2
        '
        'cbTipoIVA
        '
        Me.cbTipoIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoIVA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoIVA.Location = New System.Drawing.Point(55, 4)
        Me.cbTipoIVA.Name = "cbTipoIVA"
        Me.cbTipoIVA.Size = New System.Drawing.Size(175, 21)
        Me.cbTipoIVA.TabIndex = 0
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(15, 8)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(33, 13)
        Me.Label26.TabIndex = 159
        Me.Label26.Text = "IVA:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frResumen
        '
        Me.frResumen.Controls.Add(Me.txtDtoPPago)
        Me.frResumen.Controls.Add(Me.lbSimboloBase)
        Me.frResumen.Controls.Add(Me.lbBase)
        Me.frResumen.Controls.Add(Me.Label23)
        Me.frResumen.Controls.Add(Me.lbSimboloImporteDto)
        Me.frResumen.Controls.Add(Me.lbImporteDto)
        Me.frResumen.Controls.Add(Me.lbLabelImporteRecargo)
        Me.frResumen.Controls.Add(Me.lbSimboloImporteRecargo)
        Me.frResumen.Controls.Add(Me.lbImporteRecargo)
        Me.frResumen.Controls.Add(Me.lbImporteRetencion)
        Me.frResumen.Controls.Add(Me.lbSimboloImporteRetencion)
        Me.frResumen.Controls.Add(Me.cbTipoRetencion)
        Me.frResumen.Controls.Add(Me.Label13)
        Me.frResumen.Controls.Add(Me.Label15)
        Me.frResumen.Controls.Add(Me.lbSimboloBase2)
        Me.frResumen.Controls.Add(Me.lbBase2)
        Me.frResumen.Controls.Add(Me.Label11)
        Me.frResumen.Controls.Add(Me.lbSimboloTotal)
        Me.frResumen.Controls.Add(Me.lbTotal)
        Me.frResumen.Controls.Add(Me.Label18)
        Me.frResumen.Controls.Add(Me.lbSimboloImporteIva)
        Me.frResumen.Controls.Add(Me.lbImporteIVA)
        Me.frResumen.Controls.Add(Me.lbLabelImporteIVA)
        Me.frResumen.Controls.Add(Me.lbLabelRetencion)
        Me.frResumen.Dock = System.Windows.Forms.DockStyle.Right
        Me.frResumen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frResumen.Location = New System.Drawing.Point(954, 0)
        Me.frResumen.Name = "frResumen"
        Me.frResumen.Size = New System.Drawing.Size(324, 190)
        Me.frResumen.TabIndex = 7
        Me.frResumen.TabStop = False
        Me.frResumen.Text = "Resumen"
        '
        'txtDtoPPago
        '
        Me.txtDtoPPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDtoPPago.Location = New System.Drawing.Point(132, 40)
        Me.txtDtoPPago.MaxLength = 5
        Me.txtDtoPPago.Name = "txtDtoPPago"
        Me.txtDtoPPago.Size = New System.Drawing.Size(43, 21)
        Me.txtDtoPPago.TabIndex = 0
        Me.txtDtoPPago.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.lbSimboloBase.AutoSize = True
        Me.lbSimboloBase.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSimboloBase.Location = New System.Drawing.Point(298, 65)
        Me.lbSimboloBase.Name = "lbSimboloBase"
        Me.lbSimboloBase.Size = New System.Drawing.Size(14, 13)
        Me.lbSimboloBase.TabIndex = 188
        Me.lbSimboloBase.Text = "€"
        Me.lbSimboloBase.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbBase
        '
        Me.lbBase.BackColor = System.Drawing.SystemColors.Info
        Me.lbBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbBase.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBase.Location = New System.Drawing.Point(193, 64)
        Me.lbBase.Name = "lbBase"
        Me.lbBase.Size = New System.Drawing.Size(103, 20)
        Me.lbBase.TabIndex = 187
        Me.lbBase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(86, 68)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(101, 13)
        Me.Label23.TabIndex = 186
        Me.Label23.Text = "Base Imponible:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.lbSimboloImporteDto.AutoSize = True
        Me.lbSimboloImporteDto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSimboloImporteDto.Location = New System.Drawing.Point(298, 43)
        Me.lbSimboloImporteDto.Name = "lbSimboloImporteDto"
        Me.lbSimboloImporteDto.Size = New System.Drawing.Size(14, 13)
        Me.lbSimboloImporteDto.TabIndex = 185
        Me.lbSimboloImporteDto.Text = "€"
        Me.lbSimboloImporteDto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbImporteDto
        '
        Me.lbImporteDto.BackColor = System.Drawing.SystemColors.Info
        Me.lbImporteDto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImporteDto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbImporteDto.Location = New System.Drawing.Point(193, 40)
        Me.lbImporteDto.Name = "lbImporteDto"
        Me.lbImporteDto.Size = New System.Drawing.Size(103, 21)
        Me.lbImporteDto.TabIndex = 184
        Me.lbImporteDto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.lbLabelImporteRecargo.AutoSize = True
        Me.lbLabelImporteRecargo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLabelImporteRecargo.Location = New System.Drawing.Point(78, 117)
        Me.lbLabelImporteRecargo.Name = "lbLabelImporteRecargo"
        Me.lbLabelImporteRecargo.Size = New System.Drawing.Size(109, 13)
        Me.lbLabelImporteRecargo.TabIndex = 183
        Me.lbLabelImporteRecargo.Text = "Importe Recargo:"
        Me.lbLabelImporteRecargo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.lbSimboloImporteRecargo.AutoSize = True
        Me.lbSimboloImporteRecargo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSimboloImporteRecargo.Location = New System.Drawing.Point(298, 116)
        Me.lbSimboloImporteRecargo.Name = "lbSimboloImporteRecargo"
        Me.lbSimboloImporteRecargo.Size = New System.Drawing.Size(14, 13)
        Me.lbSimboloImporteRecargo.TabIndex = 182
        Me.lbSimboloImporteRecargo.Text = "€"
        Me.lbSimboloImporteRecargo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbImporteRecargo
        '
        Me.lbImporteRecargo.BackColor = System.Drawing.SystemColors.Info
        Me.lbImporteRecargo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImporteRecargo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbImporteRecargo.Location = New System.Drawing.Point(193, 113)
        Me.lbImporteRecargo.Name = "lbImporteRecargo"
        Me.lbImporteRecargo.Size = New System.Drawing.Size(103, 21)
        Me.lbImporteRecargo.TabIndex = 181
        Me.lbImporteRecargo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbImporteRetencion
        '
        Me.lbImporteRetencion.BackColor = System.Drawing.SystemColors.Info
        Me.lbImporteRetencion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImporteRetencion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbImporteRetencion.Location = New System.Drawing.Point(193, 138)
        Me.lbImporteRetencion.Name = "lbImporteRetencion"
        Me.lbImporteRetencion.Size = New System.Drawing.Size(103, 21)
        Me.lbImporteRetencion.TabIndex = 180
        Me.lbImporteRetencion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.lbSimboloImporteRetencion.AutoSize = True
        Me.lbSimboloImporteRetencion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSimboloImporteRetencion.Location = New System.Drawing.Point(298, 140)
        Me.lbSimboloImporteRetencion.Name = "lbSimboloImporteRetencion"
        Me.lbSimboloImporteRetencion.Size = New System.Drawing.Size(14, 13)
        Me.lbSimboloImporteRetencion.TabIndex = 179
        Me.lbSimboloImporteRetencion.Text = "€"
        Me.lbSimboloImporteRetencion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTipoRetencion
        '
        Me.cbTipoRetencion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoRetencion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoRetencion.Location = New System.Drawing.Point(82, 138)
        Me.cbTipoRetencion.Name = "cbTipoRetencion"
        Me.cbTipoRetencion.Size = New System.Drawing.Size(105, 21)
        Me.cbTipoRetencion.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(175, 43)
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
        Me.Label15.Location = New System.Drawing.Point(40, 43)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(87, 13)
        Me.Label15.TabIndex = 170
        Me.Label15.Text = "Dto. p. pago :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.lbSimboloBase2.AutoSize = True
        Me.lbSimboloBase2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSimboloBase2.Location = New System.Drawing.Point(298, 18)
        Me.lbSimboloBase2.Name = "lbSimboloBase2"
        Me.lbSimboloBase2.Size = New System.Drawing.Size(14, 13)
        Me.lbSimboloBase2.TabIndex = 167
        Me.lbSimboloBase2.Text = "€"
        Me.lbSimboloBase2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbBase2
        '
        Me.lbBase2.BackColor = System.Drawing.SystemColors.Info
        Me.lbBase2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbBase2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBase2.Location = New System.Drawing.Point(193, 17)
        Me.lbBase2.Name = "lbBase2"
        Me.lbBase2.Size = New System.Drawing.Size(103, 20)
        Me.lbBase2.TabIndex = 166
        Me.lbBase2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(129, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 13)
        Me.Label11.TabIndex = 165
        Me.Label11.Text = "Importe:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.lbSimboloTotal.AutoSize = True
        Me.lbSimboloTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSimboloTotal.Location = New System.Drawing.Point(298, 165)
        Me.lbSimboloTotal.Name = "lbSimboloTotal"
        Me.lbSimboloTotal.Size = New System.Drawing.Size(14, 13)
        Me.lbSimboloTotal.TabIndex = 164
        Me.lbSimboloTotal.Text = "€"
        Me.lbSimboloTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbTotal
        '
        Me.lbTotal.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotal.Location = New System.Drawing.Point(193, 163)
        Me.lbTotal.Name = "lbTotal"
        Me.lbTotal.Size = New System.Drawing.Size(103, 20)
        Me.lbTotal.TabIndex = 163
        Me.lbTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(104, 165)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(88, 13)
        Me.Label18.TabIndex = 162
        Me.Label18.Text = "Total Presupuesto:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.lbSimboloImporteIva.AutoSize = True
        Me.lbSimboloImporteIva.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSimboloImporteIva.Location = New System.Drawing.Point(298, 91)
        Me.lbSimboloImporteIva.Name = "lbSimboloImporteIva"
        Me.lbSimboloImporteIva.Size = New System.Drawing.Size(14, 13)
        Me.lbSimboloImporteIva.TabIndex = 161
        Me.lbSimboloImporteIva.Text = "€"
        Me.lbSimboloImporteIva.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbImporteIVA
        '
        Me.lbImporteIVA.BackColor = System.Drawing.SystemColors.Info
        Me.lbImporteIVA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImporteIVA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbImporteIVA.Location = New System.Drawing.Point(193, 88)
        Me.lbImporteIVA.Name = "lbImporteIVA"
        Me.lbImporteIVA.Size = New System.Drawing.Size(103, 21)
        Me.lbImporteIVA.TabIndex = 160
        Me.lbImporteIVA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.lbLabelImporteIVA.AutoSize = True
        Me.lbLabelImporteIVA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLabelImporteIVA.Location = New System.Drawing.Point(104, 92)
        Me.lbLabelImporteIVA.Name = "lbLabelImporteIVA"
        Me.lbLabelImporteIVA.Size = New System.Drawing.Size(83, 13)
        Me.lbLabelImporteIVA.TabIndex = 157
        Me.lbLabelImporteIVA.Text = "Importe IVA:"
        Me.lbLabelImporteIVA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.lbLabelRetencion.AutoSize = True
        Me.lbLabelRetencion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLabelRetencion.Location = New System.Drawing.Point(8, 141)
        Me.lbLabelRetencion.Name = "lbLabelRetencion"
        Me.lbLabelRetencion.Size = New System.Drawing.Size(68, 13)
        Me.lbLabelRetencion.TabIndex = 178
        Me.lbLabelRetencion.Text = "Retención:"
        Me.lbLabelRetencion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frVencimientos
        '
        Me.frVencimientos.Controls.Add(Me.dgVencimientos)
        Me.frVencimientos.Controls.Add(Me.btnEliminarVto)
        Me.frVencimientos.Controls.Add(Me.btnAñadirVto)
        Me.frVencimientos.Controls.Add(Me.Label44)
        Me.frVencimientos.Controls.Add(Me.lblTotalVencim)
        Me.frVencimientos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frVencimientos.Location = New System.Drawing.Point(330, 53)
        Me.frVencimientos.Name = "frVencimientos"
        Me.frVencimientos.Size = New System.Drawing.Size(429, 165)
        Me.frVencimientos.TabIndex = 6
        Me.frVencimientos.TabStop = False
        Me.frVencimientos.Text = "Vencimientos"
        '
        'dgVencimientos
        '
        Me.dgVencimientos.AllowUserToAddRows = False
        Me.dgVencimientos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgVencimientos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cClase, Me.cNumero, Me.cFecha, Me.cTotal, Me.cTotalDivisa})
        ' Checked after the due-date grid has its columns: chValorado_CheckedChanged sets them up.
        Me.chValorado.Checked = True
        Me.chValorado.CheckState = System.Windows.Forms.CheckState.Checked
        Me.dgVencimientos.Location = New System.Drawing.Point(3, 17)
        Me.dgVencimientos.Name = "dgVencimientos"
        Me.dgVencimientos.RowHeadersWidth = 20
        Me.dgVencimientos.Size = New System.Drawing.Size(390, 118)
        Me.dgVencimientos.TabIndex = 153
        '
        'cClase
        '
        DataGridViewCellStyle26.Format = "d"
        DataGridViewCellStyle26.NullValue = Nothing
        Me.cClase.DefaultCellStyle = DataGridViewCellStyle26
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
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle27.Format = "0.00"
        Me.cTotal.DefaultCellStyle = DataGridViewCellStyle27
        Me.cTotal.HeaderText = "Total"
        Me.cTotal.MaxInputLength = 12
        Me.cTotal.Name = "cTotal"
        Me.cTotal.Width = 95
        '
        'cTotalDivisa
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle28.Format = "0.00"
        Me.cTotalDivisa.DefaultCellStyle = DataGridViewCellStyle28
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
        Me.btnEliminarVto.Location = New System.Drawing.Point(397, 49)
        Me.btnEliminarVto.Name = "btnEliminarVto"
        Me.btnEliminarVto.Size = New System.Drawing.Size(27, 26)
        Me.btnEliminarVto.TabIndex = 2
        Me.btnEliminarVto.UseVisualStyleBackColor = False
        '
        'btnAñadirVto
        '
        Me.btnAñadirVto.BackColor = System.Drawing.Color.White
        Me.btnAñadirVto.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirVto.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirVto.Image = CType(resources.GetObject("btnAñadirVto.Image"), System.Drawing.Image)
        Me.btnAñadirVto.Location = New System.Drawing.Point(397, 17)
        Me.btnAñadirVto.Name = "btnAñadirVto"
        Me.btnAñadirVto.Size = New System.Drawing.Size(27, 26)
        Me.btnAñadirVto.TabIndex = 1
        Me.btnAñadirVto.UseVisualStyleBackColor = False
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(160, 141)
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
        Me.lblTotalVencim.Location = New System.Drawing.Point(288, 138)
        Me.lblTotalVencim.Name = "lblTotalVencim"
        Me.lblTotalVencim.Size = New System.Drawing.Size(105, 21)
        Me.lblTotalVencim.TabIndex = 145
        Me.lblTotalVencim.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        '
        'frFormaPago
        '
        Me.frFormaPago.Controls.Add(Me.btnBuscarFPago)
        Me.frFormaPago.Controls.Add(Me.cbFormaPago)
        Me.frFormaPago.Controls.Add(Me.Label37)
        Me.frFormaPago.Controls.Add(Me.btnFPago)
        Me.frFormaPago.Controls.Add(Me.lbNFPago)
        Me.frFormaPago.Controls.Add(Me.lbFPago)
        Me.frFormaPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frFormaPago.Location = New System.Drawing.Point(6, 6)
        Me.frFormaPago.Name = "frFormaPago"
        Me.frFormaPago.Size = New System.Drawing.Size(753, 41)
        Me.frFormaPago.TabIndex = 5
        Me.frFormaPago.TabStop = False
        Me.frFormaPago.Text = "Forma de Pago"
        '
        'btnBuscarFPago
        '
        Me.btnBuscarFPago.BackColor = System.Drawing.Color.White
        Me.btnBuscarFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarFPago.Image = CType(resources.GetObject("btnBuscarFPago.Image"), System.Drawing.Image)
        Me.btnBuscarFPago.Location = New System.Drawing.Point(667, 15)
        Me.btnBuscarFPago.Name = "btnBuscarFPago"
        Me.btnBuscarFPago.Size = New System.Drawing.Size(24, 22)
        Me.btnBuscarFPago.TabIndex = 193
        Me.btnBuscarFPago.UseVisualStyleBackColor = False
        Me.btnBuscarFPago.Visible = False
        '
        'cbFormaPago
        '
        Me.cbFormaPago.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFormaPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFormaPago.Items.AddRange(New Object() {"Contado", "Forma de Pago"})
        Me.cbFormaPago.Location = New System.Drawing.Point(77, 15)
        Me.cbFormaPago.Name = "cbFormaPago"
        Me.cbFormaPago.Size = New System.Drawing.Size(112, 21)
        Me.cbFormaPago.TabIndex = 0
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(7, 18)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(66, 15)
        Me.Label37.TabIndex = 192
        Me.Label37.Text = "F. pago:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnFPago
        '
        Me.btnFPago.BackColor = System.Drawing.Color.White
        Me.btnFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFPago.Image = CType(resources.GetObject("btnFPago.Image"), System.Drawing.Image)
        Me.btnFPago.Location = New System.Drawing.Point(693, 15)
        Me.btnFPago.Name = "btnFPago"
        Me.btnFPago.Size = New System.Drawing.Size(28, 22)
        Me.btnFPago.TabIndex = 2
        Me.btnFPago.UseVisualStyleBackColor = False
        Me.btnFPago.Visible = False
        '
        'lbNFPago
        '
        Me.lbNFPago.BackColor = System.Drawing.SystemColors.Info
        Me.lbNFPago.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNFPago.Location = New System.Drawing.Point(195, 15)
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
        Me.lbFPago.Location = New System.Drawing.Point(236, 15)
        Me.lbFPago.Name = "lbFPago"
        Me.lbFPago.Size = New System.Drawing.Size(425, 21)
        Me.lbFPago.TabIndex = 189
        Me.lbFPago.Text = "<NINGUNA>"
        Me.lbFPago.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbFPago.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpDetallePedido)
        Me.TabControl1.Controls.Add(Me.tpDatosFinancieros)
        Me.TabControl1.Controls.Add(Me.tpEnvio)
        Me.TabControl1.Controls.Add(Me.tpObservaciones)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 198)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1278, 344)
        Me.TabControl1.TabIndex = 3
        '
        'tpDetalle
        '
        Me.tpDetallePedido.Controls.Add(Me.dgConceptos)
        Me.tpDetallePedido.Controls.Add(Me.Panel1)
        Me.tpDetallePedido.Location = New System.Drawing.Point(4, 22)
        Me.tpDetallePedido.Name = "tpDetallePedido"
        Me.tpDetallePedido.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDetallePedido.Size = New System.Drawing.Size(1270, 318)
        Me.tpDetallePedido.TabIndex = 0
        Me.tpDetallePedido.Text = "Detalle del Presupuesto"
        Me.tpDetallePedido.UseVisualStyleBackColor = True
        '
        'tpFormaPago
        '
        Me.tpDatosFinancieros.Location = New System.Drawing.Point(4, 22)
        Me.tpDatosFinancieros.Name = "tpDatosFinancieros"
        Me.tpDatosFinancieros.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDatosFinancieros.Size = New System.Drawing.Size(1270, 318)
        Me.tpDatosFinancieros.TabIndex = 1
        Me.tpDatosFinancieros.Text = "Forma de Pago y Vencimientos"
        Me.tpDatosFinancieros.UseVisualStyleBackColor = True
        '
        'gbCuentaBancaria
        '
        '
        'lbIBANCuenta
        '
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(36, 50)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 13)
        Me.Label9.TabIndex = 198
        Me.Label9.Text = "IBAN:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCuentaCuenta
        '
        '
        'txtDCCuenta
        '
        '
        'txtOficinaCuenta
        '
        '
        'txtEntidadCuenta
        '
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 75)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 13)
        Me.Label10.TabIndex = 194
        Me.Label10.Text = "Nº Cuenta:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(24, 23)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(53, 13)
        Me.Label28.TabIndex = 168
        Me.Label28.Text = "Cuenta:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbCuentas
        '
        '
        'tpDatosEnvio
        '
        Me.tpEnvio.Location = New System.Drawing.Point(4, 22)
        Me.tpEnvio.Name = "tpEnvio"
        Me.tpEnvio.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEnvio.Size = New System.Drawing.Size(1270, 318)
        Me.tpEnvio.TabIndex = 3
        Me.tpEnvio.Text = "Datos Envío"
        Me.tpEnvio.UseVisualStyleBackColor = True
        '
        'gbDatosTransporte
        '
        Me.gbDatosTransporte.Controls.Add(Me.txtObservacionesEnvio)
        Me.gbDatosTransporte.Controls.Add(Me.Label30)
        Me.gbDatosTransporte.Controls.Add(Me.cbDirecciones)
        Me.gbDatosTransporte.Controls.Add(Me.Label31)
        Me.gbDatosTransporte.Controls.Add(Me.txtPais)
        Me.gbDatosTransporte.Controls.Add(Me.Label33)
        Me.gbDatosTransporte.Controls.Add(Me.txtProvincia)
        Me.gbDatosTransporte.Controls.Add(Me.txtPoblacion)
        Me.gbDatosTransporte.Controls.Add(Me.txtCodPostal)
        Me.gbDatosTransporte.Controls.Add(Me.txtDireccion)
        Me.gbDatosTransporte.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbDatosTransporte.Location = New System.Drawing.Point(6, 61)
        Me.gbDatosTransporte.Name = "gbDatosTransporte"
        Me.gbDatosTransporte.Size = New System.Drawing.Size(743, 174)
        Me.gbDatosTransporte.TabIndex = 5
        Me.gbDatosTransporte.TabStop = False
        Me.gbDatosTransporte.Text = "Envío"
        '
        'txtObservacionesEnvio
        '
        Me.txtObservacionesEnvio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacionesEnvio.Location = New System.Drawing.Point(114, 120)
        Me.txtObservacionesEnvio.MaxLength = 0
        Me.txtObservacionesEnvio.Multiline = True
        Me.txtObservacionesEnvio.Name = "txtObservacionesEnvio"
        Me.txtObservacionesEnvio.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservacionesEnvio.Size = New System.Drawing.Size(556, 46)
        Me.txtObservacionesEnvio.TabIndex = 1
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(15, 123)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(96, 13)
        Me.Label30.TabIndex = 201
        Me.Label30.Text = "Observaciones:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'gbTransportista
        '
        Me.gbTransportista.Controls.Add(Me.btnBuscarTransportista)
        Me.gbTransportista.Controls.Add(Me.btnTransportistas)
        Me.gbTransportista.Controls.Add(Me.cbTransportista)
        Me.gbTransportista.Controls.Add(Me.Label8)
        Me.gbTransportista.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbTransportista.Location = New System.Drawing.Point(6, 6)
        Me.gbTransportista.Name = "gbTransportista"
        Me.gbTransportista.Size = New System.Drawing.Size(743, 49)
        Me.gbTransportista.TabIndex = 4
        Me.gbTransportista.TabStop = False
        Me.gbTransportista.Text = "Datos Transporte"
        '
        'cbTransportista
        '
        Me.cbTransportista.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTransportista.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTransportista.Location = New System.Drawing.Point(114, 20)
        Me.cbTransportista.Name = "cbTransportista"
        Me.cbTransportista.Size = New System.Drawing.Size(556, 21)
        Me.cbTransportista.TabIndex = 161
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(21, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 13)
        Me.Label8.TabIndex = 121
        Me.Label8.Text = "Transportista:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tpPackingList
        '
        '
        'dgBultos
        '
        '
        'cNBulto
        '
        '
        'cReferenciaPL
        '
        '
        'cArticuloPL
        '
        '
        'cColorPL
        '
        '
        'cTallaPL
        '
        '
        'cCantidadPL
        '
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        '
        'cMedidaPL
        '
        '
        'cCantidadMedidaPL
        '
        '
        'tpObservaciones
        '
        Me.tpObservaciones.Controls.Add(Me.GroupBox4)
        Me.tpObservaciones.Location = New System.Drawing.Point(4, 22)
        Me.tpObservaciones.Name = "tpObservaciones"
        Me.tpObservaciones.Size = New System.Drawing.Size(1270, 318)
        Me.tpObservaciones.TabIndex = 2
        Me.tpObservaciones.Text = "Observaciones"
        Me.tpObservaciones.UseVisualStyleBackColor = True
        '
        'tpEnvioCopia
        '
        '
        'pEnviando
        '
        '
        'lbEnviando
        '
        '
        'btnReenviar
        '
        '
        'gbEnvioCopia
        '
        '
        'dgHistorial
        '
        '
        'cHistorial
        '
        '
        'cEnviadoCliente
        '
        '
        'cEnviadoRepresentante
        '
        '
        'pEnvioCopiaCliente
        '
        '
        'txtFaxEnvioCliente
        '
        '
        'txtEmailEnvioCliente
        '
        '
        'rbEnvioFax
        '
        '
        'rbEnvioCorreoPostal
        '
        '
        'rbEnvioEMail
        '
        '
        'chEnviarCopiaRepresentante
        '
        '
        'chEnviarCopiaCliente
        '
        '
        'gbRepresentante
        '
        Me.gbRepresentante.Controls.Add(Me.btnBuscarRepresentante)
        Me.gbRepresentante.Controls.Add(Me.Label25)
        Me.gbRepresentante.Controls.Add(Me.cbRepresentante)
        Me.gbRepresentante.Controls.Add(Me.btnRepresentantes)
        Me.gbRepresentante.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gbRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbRepresentante.Location = New System.Drawing.Point(0, 75)
        Me.gbRepresentante.Name = "gbRepresentante"
        Me.gbRepresentante.Size = New System.Drawing.Size(1278, 50)
        Me.gbRepresentante.TabIndex = 1
        Me.gbRepresentante.TabStop = False
        Me.gbRepresentante.Text = "Datos Representante"
        '
        'btnBuscarRepresentante
        '
        Me.btnBuscarRepresentante.BackColor = System.Drawing.Color.White
        Me.btnBuscarRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarRepresentante.Image = CType(resources.GetObject("btnBuscarRepresentante.Image"), System.Drawing.Image)
        Me.btnBuscarRepresentante.Location = New System.Drawing.Point(701, 20)
        Me.btnBuscarRepresentante.Name = "btnBuscarRepresentante"
        Me.btnBuscarRepresentante.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarRepresentante.TabIndex = 194
        Me.btnBuscarRepresentante.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.gbDatosPresupuesto)
        Me.Panel3.Controls.Add(Me.gbRepresentante)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 73)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1278, 125)
        Me.Panel3.TabIndex = 2
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "Cant."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 70
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "C. Serv."
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 70
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.Frozen = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn4.Frozen = True
        Me.DataGridViewTextBoxColumn4.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 245
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn5.Frozen = True
        Me.DataGridViewTextBoxColumn5.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 90
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn6.Frozen = True
        Me.DataGridViewTextBoxColumn6.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 90
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn7.Frozen = True
        Me.DataGridViewTextBoxColumn7.HeaderText = "Precio"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 90
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn8.Frozen = True
        Me.DataGridViewTextBoxColumn8.HeaderText = "Importe"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 90
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.Frozen = True
        Me.DataGridViewTextBoxColumn9.HeaderText = "Fecha Serv."
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.Frozen = True
        Me.DataGridViewTextBoxColumn10.HeaderText = "Nº"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 30
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle36.Format = "0.00"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn11.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn11.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 95
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Ref. Prov."
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Cod. B. Prov."
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Width = 380
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn17.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Width = 70
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Medida"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Cantidad Medida"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn20.HeaderText = "Precio"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.Width = 90
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn21.HeaderText = "Dto"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 70
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn22.HeaderText = "Imp. Dto."
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.Visible = False
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn23.HeaderText = "Dto 2"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 70
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn24.HeaderText = "Importe"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Width = 90
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "NTipoIva"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Visible = False
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn26.HeaderText = "% Com."
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Width = 80
        '
        'DataGridViewTextBoxColumn27
        '
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle50
        Me.DataGridViewTextBoxColumn27.HeaderText = "Comis. "
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "NMotivo Devolución"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Visible = False
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Nº Pedido"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Visible = False
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "Coste"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.Visible = False
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.Frozen = True
        Me.DataGridViewTextBoxColumn31.HeaderText = "Nº"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Width = 30
        '
        'DataGridDatePickerColumna1
        '
        Me.DataGridDatePickerColumna1.Frozen = True
        Me.DataGridDatePickerColumna1.HeaderText = "Fecha"
        Me.DataGridDatePickerColumna1.Name = "DataGridDatePickerColumna1"
        '
        'DataGridViewTextBoxColumn32
        '
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle45.Format = "0.00"
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn32.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn32.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.Width = 95
        '
        'DataGridViewTextBoxColumn33
        '
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle46.Format = "0.00"
        Me.DataGridViewTextBoxColumn33.DefaultCellStyle = DataGridViewCellStyle46
        Me.DataGridViewTextBoxColumn33.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn33.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.Visible = False
        Me.DataGridViewTextBoxColumn33.Width = 95
        '
        'IvaBindingSource
        '
        '
        'DsAplicacion
        '
        '
        'TimerHistorial
        '
        '
        'TimerLectorPuertoSerie
        '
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
        Me.cColor.MaxInputLength = 100
        Me.cColor.Name = "cColor"
        '
        'cTalla
        '
        Me.cTalla.HeaderText = "Talla"
        Me.cTalla.Name = "cTalla"
        '
        'cCantidad
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidad.DefaultCellStyle = DataGridViewCellStyle1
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
        'cNLote
        '
        '
        'cBuscadorNLote
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.NullValue = "Lotes"
        '
        'cUbicacionesStock
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.NullValue = "Ubic. Almacén"
        '
        'cPrecio
        '
        Me.cPrecio.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecio.DefaultCellStyle = DataGridViewCellStyle51
        Me.cPrecio.HeaderText = "Precio"
        Me.cPrecio.MaxInputLength = 12
        Me.cPrecio.Name = "cPrecio"
        Me.cPrecio.Width = 90
        '
        'cTasas
        '
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle47.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle47.NullValue = "Tasas"
        '
        'cTotalTasas
        '
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        '
        'cDto
        '
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cDto.DefaultCellStyle = DataGridViewCellStyle49
        Me.cDto.HeaderText = "Dto"
        Me.cDto.Name = "cDto"
        Me.cDto.Visible = False
        Me.cDto.Width = 70
        '
        'cImporteConDto1
        '
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImporteConDto1.DefaultCellStyle = DataGridViewCellStyle52
        Me.cImporteConDto1.HeaderText = "Imp. Dto."
        Me.cImporteConDto1.Name = "cImporteConDto1"
        Me.cImporteConDto1.Visible = False
        '
        'cDto2
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cDto2.DefaultCellStyle = DataGridViewCellStyle3
        Me.cDto2.HeaderText = "Dto 2"
        Me.cDto2.Name = "cDto2"
        Me.cDto2.Visible = False
        Me.cDto2.Width = 70
        '
        'cImporte
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImporte.DefaultCellStyle = DataGridViewCellStyle4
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
        Me.cNTipoIva.HeaderText = "NTipoIva"
        Me.cNTipoIva.Name = "cNTipoIva"
        Me.cNTipoIva.ReadOnly = True
        Me.cNTipoIva.Visible = False
        '
        'cPorcCom
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPorcCom.DefaultCellStyle = DataGridViewCellStyle5
        Me.cPorcCom.HeaderText = "% Com."
        Me.cPorcCom.Name = "cPorcCom"
        Me.cPorcCom.Width = 80
        '
        'cValCom
        '
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cValCom.DefaultCellStyle = DataGridViewCellStyle53
        Me.cValCom.HeaderText = "Comis. "
        Me.cValCom.Name = "cValCom"
        '
        'cNMotivoDevolucion
        '
        '
        'cMotivoDevolucion
        '
        '
        'cNPedido
        '
        '
        'cCoste
        '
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
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(770, 21)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(80, 21)
        Me.Label29.Text = "Presupuesto PDA:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbPedidoPDA
        '
        '
        'lbEstado
        '
        Me.lbEstado.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.lbEstado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbEstado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEstado.Location = New System.Drawing.Point(1000, 21)
        Me.lbEstado.Name = "lbEstado"
        Me.lbEstado.Size = New System.Drawing.Size(150, 21)
        Me.lbEstado.Text = "PENDIENTE"
        Me.lbEstado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNPedidoCliente
        '
        '
        'txtNPedidoCliente
        '
        '
        'lblFechaEntrega
        '
        Me.lblFechaRespuesta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechaRespuesta.Location = New System.Drawing.Point(770, 47)
        Me.lblFechaRespuesta.Name = "lblFechaRespuesta"
        Me.lblFechaRespuesta.Size = New System.Drawing.Size(80, 21)
        Me.lblFechaRespuesta.Text = "F. Respuesta:"
        Me.lblFechaRespuesta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtFechaEntrega
        '
        Me.dtFechaRespuesta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaRespuesta.ShowCheckBox = True
        Me.dtFechaRespuesta.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtFechaRespuesta.Location = New System.Drawing.Point(853, 47)
        Me.dtFechaRespuesta.Name = "dtFechaRespuesta"
        Me.dtFechaRespuesta.Size = New System.Drawing.Size(93, 21)
        '
        'btnBuscadorVisual
        '
        '
        'btnRevisarDisponibilidad
        '
        '
        'btnGenerarPedidoProveedor
        '
        '
        'ToolStripSeparator3
        '
        '
        'btnExportarPedido
        '
        '
        'cVerCantidadesPedidos
        '
        '
        'cCantidadReservada
        '
        '
        'cCantidadPreparar
        '
        '
        'cCantidadServida
        '
        '
        'cPrecioDivisa
        '
        Me.cPrecioDivisa.HeaderText = "Precio"
        Me.cPrecioDivisa.Name = "cPrecioDivisa"
        Me.cPrecioDivisa.Width = 70
        Me.cPrecioDivisa.Visible = False
        '
        'cTotalTasasDivisa
        '
        '
        'cImporteConDto1Divisa
        '
        Me.cImporteConDto1Divisa.HeaderText = "Imp. Dto"
        Me.cImporteConDto1Divisa.Name = "cImporteConDto1Divisa"
        Me.cImporteConDto1Divisa.Width = 70
        Me.cImporteConDto1Divisa.ReadOnly = True
        Me.cImporteConDto1Divisa.Visible = False
        '
        'cImporteDivisa
        '
        Me.cImporteDivisa.HeaderText = "Importe"
        Me.cImporteDivisa.Name = "cImporteDivisa"
        Me.cImporteDivisa.Width = 80
        Me.cImporteDivisa.ReadOnly = True
        Me.cImporteDivisa.Visible = False
        '
        'GroupBox3
        '
        '
        'txtObservacionesInternas
        '
        '
        'pFPago
        '
        '
        'pEnvio
        '
        '
        'ckNuevoCliente
        '
        '
        'btnRecalcularComisiones
        '
        '
        'PanelTotales
        '
        Me.PanelTotales.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelTotales.Location = New System.Drawing.Point(954, 0)
        Me.PanelTotales.Name = "PanelTotales"
        Me.PanelTotales.Size = New System.Drawing.Size(324, 190)
        '
        'lbSimboloTotalVencimientos
        '
        Me.lbSimboloTotalVencimientos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSimboloTotalVencimientos.Location = New System.Drawing.Point(397, 141)
        Me.lbSimboloTotalVencimientos.Name = "lbSimboloTotalVencimientos"
        Me.lbSimboloTotalVencimientos.Size = New System.Drawing.Size(25, 21)
        Me.lbSimboloTotalVencimientos.Text = "€"
        Me.lbSimboloTotalVencimientos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbTarifa
        '
        Me.GroupBox1.Controls.Add(Me.cbTarifas)
        Me.GroupBox1.Location = New System.Drawing.Point(765, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(300, 49)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tarifa"
        '
        'cbTarifas
        '
        Me.cbTarifas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTarifas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTarifas.Location = New System.Drawing.Point(10, 18)
        Me.cbTarifas.Name = "cbTarifas"
        Me.cbTarifas.Size = New System.Drawing.Size(280, 21)
        '
        'pRepresentanteDivisa
        '
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(930, 19)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(50, 21)
        Me.Label38.Text = "Divisa:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbDivisa
        '
        Me.cbDivisa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDivisa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDivisa.Location = New System.Drawing.Point(983, 19)
        Me.cbDivisa.Name = "cbDivisa"
        Me.cbDivisa.Size = New System.Drawing.Size(120, 21)
        '
        'pFactorConversion
        '
        Me.pFactorConversion.Location = New System.Drawing.Point(1108, 14)
        Me.pFactorConversion.Name = "pFactorConversion"
        Me.pFactorConversion.Size = New System.Drawing.Size(160, 30)
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(0, 5)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(55, 21)
        Me.Label39.Text = "Factor:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFactorConversion
        '
        Me.txtFactorConversion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFactorConversion.Location = New System.Drawing.Point(58, 5)
        Me.txtFactorConversion.Name = "txtFactorConversion"
        Me.txtFactorConversion.Size = New System.Drawing.Size(95, 21)
        Me.txtFactorConversion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'gbVisualizacionDivisa
        '
        Me.gbVisualizacionDivisa.Controls.Add(Me.cbVisualizacionDivisa)
        Me.gbVisualizacionDivisa.Dock = System.Windows.Forms.DockStyle.Right
        Me.gbVisualizacionDivisa.Location = New System.Drawing.Point(754, 0)
        Me.gbVisualizacionDivisa.Name = "gbVisualizacionDivisa"
        Me.gbVisualizacionDivisa.Size = New System.Drawing.Size(200, 190)
        Me.gbVisualizacionDivisa.TabStop = False
        Me.gbVisualizacionDivisa.Text = "Visualización Divisa"
        '
        'cbVisualizacionDivisa
        '
        Me.cbVisualizacionDivisa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVisualizacionDivisa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbVisualizacionDivisa.Location = New System.Drawing.Point(10, 20)
        Me.cbVisualizacionDivisa.Name = "cbVisualizacionDivisa"
        Me.cbVisualizacionDivisa.Size = New System.Drawing.Size(180, 21)
        '
        Me.gbDatosPresupuesto.Controls.Add(Me.Label29)
        Me.gbDatosPresupuesto.Controls.Add(Me.lbEstado)
        Me.gbDatosPresupuesto.Controls.Add(Me.lblFechaRespuesta)
        Me.gbDatosPresupuesto.Controls.Add(Me.dtFechaRespuesta)
        Me.tpDatosFinancieros.Controls.Add(Me.frFormaPago)
        Me.tpDatosFinancieros.Controls.Add(Me.frVencimientos)
        Me.tpDatosFinancieros.Controls.Add(Me.GroupBox1)
        Me.gbRepresentante.Controls.Add(Me.Label38)
        Me.gbRepresentante.Controls.Add(Me.cbDivisa)
        Me.gbRepresentante.Controls.Add(Me.pFactorConversion)
        Me.pFactorConversion.Controls.Add(Me.Label39)
        Me.pFactorConversion.Controls.Add(Me.txtFactorConversion)
        Me.Panel4.Controls.Add(Me.gbVisualizacionDivisa)
        Me.Panel4.Controls.Add(Me.PanelTotales)
        Me.PanelTotales.Controls.Add(Me.frResumen)
        Me.frResumen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frVencimientos.Controls.Add(Me.lbSimboloTotalVencimientos)
        '
        'TimerLectorPuertoSerie
        '
        Me.TimerLectorPuertoSerie.Interval = 200
        '
        '
        'dlgPresupuesto
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "dlgPresupuesto"
        Me.ShowInTaskbar = False
        Me.Text = "Presupuesto"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.dgConceptos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gbDatosPresupuesto.ResumeLayout(False)
        Me.gbDatosPresupuesto.PerformLayout()
        Me.PanelTipoCalculoDescuento.ResumeLayout(False)
        Me.PanelTipoCalculoDescuento.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.gbIVA.ResumeLayout(False)
        CType(Me.lstIva, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pIva.ResumeLayout(False)
        Me.pIva.PerformLayout()
        Me.frResumen.ResumeLayout(False)
        Me.frResumen.PerformLayout()
        Me.frVencimientos.ResumeLayout(False)
        CType(Me.dgVencimientos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frFormaPago.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tpDetallePedido.ResumeLayout(False)
        Me.tpDatosFinancieros.ResumeLayout(False)
        Me.tpEnvio.ResumeLayout(False)
        Me.gbDatosTransporte.ResumeLayout(False)
        Me.gbDatosTransporte.PerformLayout()
        Me.gbTransportista.ResumeLayout(False)
        Me.gbTransportista.PerformLayout()
        Me.tpObservaciones.ResumeLayout(False)
        Me.gbRepresentante.ResumeLayout(False)
        Me.gbRepresentante.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblFechaRespuesta As System.Windows.Forms.Label
End Class
