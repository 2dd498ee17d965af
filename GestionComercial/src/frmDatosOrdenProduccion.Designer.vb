Partial Class frmDatosOrdenProduccion
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDatosOrdenProduccion))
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
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.dgResumen = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.lbCliente = New System.Windows.Forms.Label()
        Me.lbNCliente = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lbDescripcion = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnCambioEstadoOrden = New System.Windows.Forms.Button()
        Me.lbFechaFinalizacion = New System.Windows.Forms.Label()
        Me.lbEstado = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbFecha = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbNOrden = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tmrActualizacion = New System.Windows.Forms.Timer(Me.components)
        Me.gbDetalleProceso = New System.Windows.Forms.GroupBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpUnidades = New System.Windows.Forms.TabPage()
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip()
        Me.btnValidacion = New System.Windows.Forms.ToolStripButton()
        Me.btnDetalleUnidades = New System.Windows.Forms.ToolStripButton()
        Me.btnEliminarValidacion = New System.Windows.Forms.ToolStripButton()
        Me.btnImprimirUnidades = New System.Windows.Forms.ToolStripButton()
        Me.tpAlbaranesSalida = New System.Windows.Forms.TabPage()
        Me.dgAlbaranesSalida = New System.Windows.Forms.DataGridView()
        Me.ToolStrip8 = New System.Windows.Forms.ToolStrip()
        Me.btnNuevoAlbaranSalida = New System.Windows.Forms.ToolStripButton()
        Me.btnVerAlbaranSalida = New System.Windows.Forms.ToolStripButton()
        Me.btnEliminarAlbaranSalida = New System.Windows.Forms.ToolStripButton()
        Me.tpAlbaranesEntrada = New System.Windows.Forms.TabPage()
        Me.dgAlbaranesEntrada = New System.Windows.Forms.DataGridView()
        Me.tsAlbEntrada = New System.Windows.Forms.ToolStrip()
        Me.btnNuevoAlbaranEntrada = New System.Windows.Forms.ToolStripButton()
        Me.btnVerAlbaranEntrada = New System.Windows.Forms.ToolStripButton()
        Me.btnEliminarAlbaranEntrada = New System.Windows.Forms.ToolStripButton()
        Me.tpRevision = New System.Windows.Forms.TabPage()
        Me.ToolStrip9 = New System.Windows.Forms.ToolStrip()
        Me.btnRevisar = New System.Windows.Forms.ToolStripButton()
        Me.tpEnvasado = New System.Windows.Forms.TabPage()
        Me.pResumenEnvasado = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.dgResumenEnvases = New System.Windows.Forms.DataGridView()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.pSinEnvasado = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.pEnvasado1 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lbTipoEnvaseAutomatico1 = New System.Windows.Forms.Label()
        Me.lbCada1 = New System.Windows.Forms.Label()
        Me.lbEnvaseActual1 = New System.Windows.Forms.Label()
        Me.lbCantidadAutomaticaEnvase1 = New System.Windows.Forms.Label()
        Me.lbTipoEnvase1 = New System.Windows.Forms.Label()
        Me.lbTipoEnvasado1 = New System.Windows.Forms.Label()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.btnCambiarEnvase1 = New System.Windows.Forms.ToolStripButton()
        Me.btnCerrarEnvase1 = New System.Windows.Forms.ToolStripButton()
        Me.btnCambioEnvase1 = New System.Windows.Forms.ToolStripButton()
        Me.btnImprimirEnvase1 = New System.Windows.Forms.ToolStripButton()
        Me.pEnvasado2 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbTipoEnvaseAutomatico2 = New System.Windows.Forms.Label()
        Me.lbCada2 = New System.Windows.Forms.Label()
        Me.lbEnvaseActual2 = New System.Windows.Forms.Label()
        Me.lbCantidadAutomaticaEnvase2 = New System.Windows.Forms.Label()
        Me.lbTipoEnvase2 = New System.Windows.Forms.Label()
        Me.lbTipoEnvasado2 = New System.Windows.Forms.Label()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.btnCambiarEnvase2 = New System.Windows.Forms.ToolStripButton()
        Me.btnCerrarEnvase2 = New System.Windows.Forms.ToolStripButton()
        Me.btnCambioEnvase2 = New System.Windows.Forms.ToolStripButton()
        Me.btnImprimirEnvase2 = New System.Windows.Forms.ToolStripButton()
        Me.pEnvasado3 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.lbTipoEnvaseAutomatico3 = New System.Windows.Forms.Label()
        Me.lbCada3 = New System.Windows.Forms.Label()
        Me.lbEnvaseActual3 = New System.Windows.Forms.Label()
        Me.lbCantidadAutomaticaEnvase3 = New System.Windows.Forms.Label()
        Me.lbTipoEnvase3 = New System.Windows.Forms.Label()
        Me.lbTipoEnvasado3 = New System.Windows.Forms.Label()
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip()
        Me.btnCambiarEnvase3 = New System.Windows.Forms.ToolStripButton()
        Me.btnCerrarEnvase3 = New System.Windows.Forms.ToolStripButton()
        Me.btnCambioEnvase3 = New System.Windows.Forms.ToolStripButton()
        Me.btnImprimirEnvase3 = New System.Windows.Forms.ToolStripButton()
        Me.tpMateriasPrimas = New System.Windows.Forms.TabPage()
        Me.dgResumenMP = New System.Windows.Forms.DataGridView()
        Me.ToolStrip6 = New System.Windows.Forms.ToolStrip()
        Me.btnConsumoMP = New System.Windows.Forms.ToolStripButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnCambioEstadoProceso = New System.Windows.Forms.Button()
        Me.lbEstadoProceso = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbArticulo = New System.Windows.Forms.Label()
        Me.lbReferencia = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbProceso = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lbColor = New System.Windows.Forms.Label()
        Me.lbTipoProceso = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lbTalla = New System.Windows.Forms.Label()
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
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cIDLinea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTalla = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNEstado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMedida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadProducir = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadProducida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cEstado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNAlbaranSalida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaAlbaranSalida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cProveedorAlbaranSalida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cOperarioAlbaranSalida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNAlbaranEntrada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaAlbaranEntrada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cProveedorAlbaranEntrada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cOperarioAlbaranEntrada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cResumenEnvase1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cResumenEnvase2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cResumenEnvase3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cUnidadesEnvase = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cUnidadesValdadas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cUnidadesPedientesEnvase = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNMateriaPrima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferenciaMateriaPrima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMateriaPrima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColorMateriaPrima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cUdMateriaPrima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadNecesaria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadConsumida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.dgResumen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gbDetalleProceso.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpUnidades.SuspendLayout()
        Me.ToolStrip5.SuspendLayout()
        Me.tpAlbaranesSalida.SuspendLayout()
        CType(Me.dgAlbaranesSalida, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip8.SuspendLayout()
        Me.tpAlbaranesEntrada.SuspendLayout()
        CType(Me.dgAlbaranesEntrada, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsAlbEntrada.SuspendLayout()
        Me.tpRevision.SuspendLayout()
        Me.ToolStrip9.SuspendLayout()
        Me.tpEnvasado.SuspendLayout()
        Me.pResumenEnvasado.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dgResumenEnvases, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pSinEnvasado.SuspendLayout()
        Me.pEnvasado1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.pEnvasado2.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.pEnvasado3.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.tpMateriasPrimas.SuspendLayout()
        CType(Me.dgResumenMP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1220, 25)
        Me.ToolStrip1.TabIndex = 1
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
        'dgResumen
        '
        Me.dgResumen.AllowUserToAddRows = False
        Me.dgResumen.AllowUserToDeleteRows = False
        Me.dgResumen.BackgroundColor = System.Drawing.Color.White
        Me.dgResumen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgResumen.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNArticulo, Me.cIDLinea, Me.cReferencia, Me.cArticulo, Me.cTalla, Me.cColor, Me.cNEstado, Me.cCantidad, Me.cMedida, Me.cCantidadProducir, Me.cCantidadProducida, Me.cEstado})
        Me.dgResumen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgResumen.Location = New System.Drawing.Point(0, 123)
        Me.dgResumen.Name = "dgResumen"
        Me.dgResumen.ReadOnly = True
        Me.dgResumen.RowHeadersVisible = False
        Me.dgResumen.Size = New System.Drawing.Size(1220, 362)
        Me.dgResumen.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 25)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1220, 98)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Datos de la Orden"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 135.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel6, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label25, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbDescripcion, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 17)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1214, 78)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.lbCliente)
        Me.Panel6.Controls.Add(Me.lbNCliente)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(135, 26)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(0, 1, 0, 2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1079, 22)
        Me.Panel6.TabIndex = 2
        '
        'lbCliente
        '
        Me.lbCliente.BackColor = System.Drawing.Color.LightYellow
        Me.lbCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCliente.Location = New System.Drawing.Point(99, 0)
        Me.lbCliente.Margin = New System.Windows.Forms.Padding(0)
        Me.lbCliente.Name = "lbCliente"
        Me.lbCliente.Size = New System.Drawing.Size(980, 22)
        Me.lbCliente.TabIndex = 266
        Me.lbCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbNCliente
        '
        Me.lbNCliente.BackColor = System.Drawing.Color.LightYellow
        Me.lbNCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNCliente.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbNCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNCliente.Location = New System.Drawing.Point(0, 0)
        Me.lbNCliente.Name = "lbNCliente"
        Me.lbNCliente.Size = New System.Drawing.Size(99, 22)
        Me.lbNCliente.TabIndex = 267
        Me.lbNCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(80, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 25)
        Me.Label9.TabIndex = 185
        Me.Label9.Text = "Cliente:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(54, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 25)
        Me.Label3.TabIndex = 181
        Me.Label3.Text = "Descripción:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(67, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(65, 25)
        Me.Label25.TabIndex = 178
        Me.Label25.Text = "Nº Orden:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbDescripcion
        '
        Me.lbDescripcion.BackColor = System.Drawing.Color.LightYellow
        Me.lbDescripcion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbDescripcion.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbDescripcion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDescripcion.Location = New System.Drawing.Point(135, 50)
        Me.lbDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.lbDescripcion.Name = "lbDescripcion"
        Me.lbDescripcion.Size = New System.Drawing.Size(1079, 22)
        Me.lbDescripcion.TabIndex = 267
        Me.lbDescripcion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnCambioEstadoOrden)
        Me.Panel1.Controls.Add(Me.lbFechaFinalizacion)
        Me.Panel1.Controls.Add(Me.lbEstado)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lbFecha)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.lbNOrden)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(135, 1)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(875, 24)
        Me.Panel1.TabIndex = 0
        '
        'btnCambioEstadoOrden
        '
        Me.btnCambioEstadoOrden.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambioEstadoOrden.Image = CType(resources.GetObject("btnCambioEstadoOrden.Image"), System.Drawing.Image)
        Me.btnCambioEstadoOrden.Location = New System.Drawing.Point(341, -1)
        Me.btnCambioEstadoOrden.Name = "btnCambioEstadoOrden"
        Me.btnCambioEstadoOrden.Size = New System.Drawing.Size(34, 23)
        Me.btnCambioEstadoOrden.TabIndex = 364
        Me.btnCambioEstadoOrden.UseVisualStyleBackColor = True
        '
        'lbFechaFinalizacion
        '
        Me.lbFechaFinalizacion.BackColor = System.Drawing.Color.LightYellow
        Me.lbFechaFinalizacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFechaFinalizacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFechaFinalizacion.Location = New System.Drawing.Point(729, 0)
        Me.lbFechaFinalizacion.Name = "lbFechaFinalizacion"
        Me.lbFechaFinalizacion.Size = New System.Drawing.Size(99, 22)
        Me.lbFechaFinalizacion.TabIndex = 182
        Me.lbFechaFinalizacion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbEstado
        '
        Me.lbEstado.BackColor = System.Drawing.Color.LightYellow
        Me.lbEstado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbEstado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEstado.Location = New System.Drawing.Point(170, 0)
        Me.lbEstado.Name = "lbEstado"
        Me.lbEstado.Size = New System.Drawing.Size(169, 22)
        Me.lbEstado.TabIndex = 125
        Me.lbEstado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(596, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(129, 13)
        Me.Label2.TabIndex = 180
        Me.Label2.Text = "Fecha Prevista Final.:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbFecha
        '
        Me.lbFecha.BackColor = System.Drawing.Color.LightYellow
        Me.lbFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFecha.Location = New System.Drawing.Point(488, 0)
        Me.lbFecha.Name = "lbFecha"
        Me.lbFecha.Size = New System.Drawing.Size(99, 22)
        Me.lbFecha.TabIndex = 181
        Me.lbFecha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(114, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 13)
        Me.Label6.TabIndex = 124
        Me.Label6.Text = "Estado:"
        '
        'lbNOrden
        '
        Me.lbNOrden.BackColor = System.Drawing.Color.LightYellow
        Me.lbNOrden.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNOrden.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNOrden.Location = New System.Drawing.Point(0, 0)
        Me.lbNOrden.Name = "lbNOrden"
        Me.lbNOrden.Size = New System.Drawing.Size(99, 22)
        Me.lbNOrden.TabIndex = 123
        Me.lbNOrden.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(385, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 13)
        Me.Label1.TabIndex = 179
        Me.Label1.Text = "Fecha Creación:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tmrActualizacion
        '
        Me.tmrActualizacion.Interval = 60000
        '
        'gbDetalleProceso
        '
        Me.gbDetalleProceso.Controls.Add(Me.TabControl1)
        Me.gbDetalleProceso.Controls.Add(Me.Panel2)
        Me.gbDetalleProceso.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gbDetalleProceso.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbDetalleProceso.Location = New System.Drawing.Point(0, 485)
        Me.gbDetalleProceso.Name = "gbDetalleProceso"
        Me.gbDetalleProceso.Size = New System.Drawing.Size(1220, 288)
        Me.gbDetalleProceso.TabIndex = 4
        Me.gbDetalleProceso.TabStop = False
        Me.gbDetalleProceso.Text = "Detalle Proceso"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpUnidades)
        Me.TabControl1.Controls.Add(Me.tpAlbaranesSalida)
        Me.TabControl1.Controls.Add(Me.tpAlbaranesEntrada)
        Me.TabControl1.Controls.Add(Me.tpRevision)
        Me.TabControl1.Controls.Add(Me.tpEnvasado)
        Me.TabControl1.Controls.Add(Me.tpMateriasPrimas)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TabControl1.Location = New System.Drawing.Point(3, 78)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1214, 207)
        Me.TabControl1.TabIndex = 336
        '
        'tpUnidades
        '
        Me.tpUnidades.Controls.Add(Me.ToolStrip5)
        Me.tpUnidades.Location = New System.Drawing.Point(4, 22)
        Me.tpUnidades.Name = "tpUnidades"
        Me.tpUnidades.Padding = New System.Windows.Forms.Padding(3)
        Me.tpUnidades.Size = New System.Drawing.Size(1206, 181)
        Me.tpUnidades.TabIndex = 2
        Me.tpUnidades.Text = "Unidades"
        Me.tpUnidades.UseVisualStyleBackColor = True
        '
        'ToolStrip5
        '
        Me.ToolStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnValidacion, Me.btnDetalleUnidades, Me.btnEliminarValidacion, Me.btnImprimirUnidades})
        Me.ToolStrip5.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.Size = New System.Drawing.Size(1200, 25)
        Me.ToolStrip5.TabIndex = 371
        Me.ToolStrip5.Text = "ToolStrip5"
        '
        'btnValidacion
        '
        Me.btnValidacion.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnValidacion.Image = CType(resources.GetObject("btnValidacion.Image"), System.Drawing.Image)
        Me.btnValidacion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnValidacion.Name = "btnValidacion"
        Me.btnValidacion.Size = New System.Drawing.Size(23, 22)
        Me.btnValidacion.Text = "Validación de Unidades"
        '
        'btnDetalleUnidades
        '
        Me.btnDetalleUnidades.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDetalleUnidades.Image = CType(resources.GetObject("btnDetalleUnidades.Image"), System.Drawing.Image)
        Me.btnDetalleUnidades.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDetalleUnidades.Name = "btnDetalleUnidades"
        Me.btnDetalleUnidades.Size = New System.Drawing.Size(23, 22)
        Me.btnDetalleUnidades.Text = "Detalle Unidades"
        '
        'btnEliminarValidacion
        '
        Me.btnEliminarValidacion.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEliminarValidacion.Image = CType(resources.GetObject("btnEliminarValidacion.Image"), System.Drawing.Image)
        Me.btnEliminarValidacion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminarValidacion.Name = "btnEliminarValidacion"
        Me.btnEliminarValidacion.Size = New System.Drawing.Size(23, 22)
        Me.btnEliminarValidacion.ToolTipText = "Desvalidar Unidades"
        '
        'btnImprimirUnidades
        '
        Me.btnImprimirUnidades.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimirUnidades.Image = CType(resources.GetObject("btnImprimirUnidades.Image"), System.Drawing.Image)
        Me.btnImprimirUnidades.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimirUnidades.Name = "btnImprimirUnidades"
        Me.btnImprimirUnidades.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimirUnidades.Text = "Imprimir Etiqueta Unidad"
        Me.btnImprimirUnidades.Visible = False
        '
        'tpAlbaranesSalida
        '
        Me.tpAlbaranesSalida.Controls.Add(Me.dgAlbaranesSalida)
        Me.tpAlbaranesSalida.Controls.Add(Me.ToolStrip8)
        Me.tpAlbaranesSalida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpAlbaranesSalida.Location = New System.Drawing.Point(4, 22)
        Me.tpAlbaranesSalida.Name = "tpAlbaranesSalida"
        Me.tpAlbaranesSalida.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAlbaranesSalida.Size = New System.Drawing.Size(1206, 181)
        Me.tpAlbaranesSalida.TabIndex = 4
        Me.tpAlbaranesSalida.Text = "Albaranes Salida Prov."
        Me.tpAlbaranesSalida.UseVisualStyleBackColor = True
        '
        'dgAlbaranesSalida
        '
        Me.dgAlbaranesSalida.AllowUserToAddRows = False
        Me.dgAlbaranesSalida.AllowUserToDeleteRows = False
        Me.dgAlbaranesSalida.AllowUserToResizeRows = False
        Me.dgAlbaranesSalida.BackgroundColor = System.Drawing.Color.White
        Me.dgAlbaranesSalida.ColumnHeadersHeight = 24
        Me.dgAlbaranesSalida.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgAlbaranesSalida.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNAlbaranSalida, Me.cFechaAlbaranSalida, Me.cProveedorAlbaranSalida, Me.cOperarioAlbaranSalida})
        Me.dgAlbaranesSalida.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgAlbaranesSalida.Location = New System.Drawing.Point(3, 28)
        Me.dgAlbaranesSalida.Name = "dgAlbaranesSalida"
        Me.dgAlbaranesSalida.ReadOnly = True
        Me.dgAlbaranesSalida.RowHeadersVisible = False
        Me.dgAlbaranesSalida.RowTemplate.Height = 18
        Me.dgAlbaranesSalida.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgAlbaranesSalida.ShowEditingIcon = False
        Me.dgAlbaranesSalida.Size = New System.Drawing.Size(1200, 150)
        Me.dgAlbaranesSalida.TabIndex = 377
        '
        'ToolStrip8
        '
        Me.ToolStrip8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNuevoAlbaranSalida, Me.btnVerAlbaranSalida, Me.btnEliminarAlbaranSalida})
        Me.ToolStrip8.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip8.Name = "ToolStrip8"
        Me.ToolStrip8.Size = New System.Drawing.Size(1200, 25)
        Me.ToolStrip8.TabIndex = 376
        Me.ToolStrip8.Text = "ToolStrip8"
        '
        'btnNuevoAlbaranSalida
        '
        Me.btnNuevoAlbaranSalida.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNuevoAlbaranSalida.Image = CType(resources.GetObject("btnNuevoAlbaranSalida.Image"), System.Drawing.Image)
        Me.btnNuevoAlbaranSalida.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNuevoAlbaranSalida.Name = "btnNuevoAlbaranSalida"
        Me.btnNuevoAlbaranSalida.Size = New System.Drawing.Size(23, 22)
        Me.btnNuevoAlbaranSalida.ToolTipText = "Nuevo (F2)"
        '
        'btnVerAlbaranSalida
        '
        Me.btnVerAlbaranSalida.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnVerAlbaranSalida.Image = CType(resources.GetObject("btnVerAlbaranSalida.Image"), System.Drawing.Image)
        Me.btnVerAlbaranSalida.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnVerAlbaranSalida.Name = "btnVerAlbaranSalida"
        Me.btnVerAlbaranSalida.Size = New System.Drawing.Size(23, 22)
        Me.btnVerAlbaranSalida.Tag = ""
        Me.btnVerAlbaranSalida.ToolTipText = "Ver (F3)"
        '
        'btnEliminarAlbaranSalida
        '
        Me.btnEliminarAlbaranSalida.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEliminarAlbaranSalida.Image = CType(resources.GetObject("btnEliminarAlbaranSalida.Image"), System.Drawing.Image)
        Me.btnEliminarAlbaranSalida.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminarAlbaranSalida.Name = "btnEliminarAlbaranSalida"
        Me.btnEliminarAlbaranSalida.Size = New System.Drawing.Size(23, 22)
        Me.btnEliminarAlbaranSalida.ToolTipText = "Eliminar (F5)"
        '
        'tpAlbaranesEntrada
        '
        Me.tpAlbaranesEntrada.Controls.Add(Me.dgAlbaranesEntrada)
        Me.tpAlbaranesEntrada.Controls.Add(Me.tsAlbEntrada)
        Me.tpAlbaranesEntrada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpAlbaranesEntrada.Location = New System.Drawing.Point(4, 22)
        Me.tpAlbaranesEntrada.Name = "tpAlbaranesEntrada"
        Me.tpAlbaranesEntrada.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAlbaranesEntrada.Size = New System.Drawing.Size(1206, 181)
        Me.tpAlbaranesEntrada.TabIndex = 3
        Me.tpAlbaranesEntrada.Text = "Albaranes Entrada Prov."
        Me.tpAlbaranesEntrada.UseVisualStyleBackColor = True
        '
        'dgAlbaranesEntrada
        '
        Me.dgAlbaranesEntrada.AllowUserToAddRows = False
        Me.dgAlbaranesEntrada.AllowUserToDeleteRows = False
        Me.dgAlbaranesEntrada.AllowUserToResizeRows = False
        Me.dgAlbaranesEntrada.BackgroundColor = System.Drawing.Color.White
        Me.dgAlbaranesEntrada.ColumnHeadersHeight = 24
        Me.dgAlbaranesEntrada.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgAlbaranesEntrada.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNAlbaranEntrada, Me.cFechaAlbaranEntrada, Me.cProveedorAlbaranEntrada, Me.cOperarioAlbaranEntrada})
        Me.dgAlbaranesEntrada.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgAlbaranesEntrada.Location = New System.Drawing.Point(3, 28)
        Me.dgAlbaranesEntrada.Name = "dgAlbaranesEntrada"
        Me.dgAlbaranesEntrada.ReadOnly = True
        Me.dgAlbaranesEntrada.RowHeadersVisible = False
        Me.dgAlbaranesEntrada.RowTemplate.Height = 18
        Me.dgAlbaranesEntrada.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgAlbaranesEntrada.ShowEditingIcon = False
        Me.dgAlbaranesEntrada.Size = New System.Drawing.Size(1200, 150)
        Me.dgAlbaranesEntrada.TabIndex = 376
        '
        'tsAlbEntrada
        '
        Me.tsAlbEntrada.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNuevoAlbaranEntrada, Me.btnVerAlbaranEntrada, Me.btnEliminarAlbaranEntrada})
        Me.tsAlbEntrada.Location = New System.Drawing.Point(3, 3)
        Me.tsAlbEntrada.Name = "tsAlbEntrada"
        Me.tsAlbEntrada.Size = New System.Drawing.Size(1200, 25)
        Me.tsAlbEntrada.TabIndex = 375
        Me.tsAlbEntrada.Text = "ToolStrip7"
        '
        'btnNuevoAlbaranEntrada
        '
        Me.btnNuevoAlbaranEntrada.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNuevoAlbaranEntrada.Image = CType(resources.GetObject("btnNuevoAlbaranEntrada.Image"), System.Drawing.Image)
        Me.btnNuevoAlbaranEntrada.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNuevoAlbaranEntrada.Name = "btnNuevoAlbaranEntrada"
        Me.btnNuevoAlbaranEntrada.Size = New System.Drawing.Size(23, 22)
        Me.btnNuevoAlbaranEntrada.ToolTipText = "Nuevo (F2)"
        '
        'btnVerAlbaranEntrada
        '
        Me.btnVerAlbaranEntrada.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnVerAlbaranEntrada.Image = CType(resources.GetObject("btnVerAlbaranEntrada.Image"), System.Drawing.Image)
        Me.btnVerAlbaranEntrada.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnVerAlbaranEntrada.Name = "btnVerAlbaranEntrada"
        Me.btnVerAlbaranEntrada.Size = New System.Drawing.Size(23, 22)
        Me.btnVerAlbaranEntrada.Tag = ""
        Me.btnVerAlbaranEntrada.ToolTipText = "Ver (F3)"
        '
        'btnEliminarAlbaranEntrada
        '
        Me.btnEliminarAlbaranEntrada.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEliminarAlbaranEntrada.Image = CType(resources.GetObject("btnEliminarAlbaranEntrada.Image"), System.Drawing.Image)
        Me.btnEliminarAlbaranEntrada.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminarAlbaranEntrada.Name = "btnEliminarAlbaranEntrada"
        Me.btnEliminarAlbaranEntrada.Size = New System.Drawing.Size(23, 22)
        Me.btnEliminarAlbaranEntrada.ToolTipText = "Eliminar (F5)"
        '
        'tpRevision
        '
        Me.tpRevision.Controls.Add(Me.ToolStrip9)
        Me.tpRevision.Location = New System.Drawing.Point(4, 22)
        Me.tpRevision.Name = "tpRevision"
        Me.tpRevision.Padding = New System.Windows.Forms.Padding(3)
        Me.tpRevision.Size = New System.Drawing.Size(1206, 181)
        Me.tpRevision.TabIndex = 5
        Me.tpRevision.Text = "Revisión"
        Me.tpRevision.UseVisualStyleBackColor = True
        '
        'ToolStrip9
        '
        Me.ToolStrip9.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnRevisar})
        Me.ToolStrip9.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip9.Name = "ToolStrip9"
        Me.ToolStrip9.Size = New System.Drawing.Size(1200, 25)
        Me.ToolStrip9.TabIndex = 372
        Me.ToolStrip9.Text = "ToolStrip7"
        '
        'btnRevisar
        '
        Me.btnRevisar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRevisar.Image = CType(resources.GetObject("btnRevisar.Image"), System.Drawing.Image)
        Me.btnRevisar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRevisar.Name = "btnRevisar"
        Me.btnRevisar.Size = New System.Drawing.Size(23, 22)
        Me.btnRevisar.Text = "Validación de Unidades"
        '
        'tpEnvasado
        '
        Me.tpEnvasado.Controls.Add(Me.pResumenEnvasado)
        Me.tpEnvasado.Controls.Add(Me.pSinEnvasado)
        Me.tpEnvasado.Controls.Add(Me.pEnvasado1)
        Me.tpEnvasado.Controls.Add(Me.pEnvasado2)
        Me.tpEnvasado.Controls.Add(Me.pEnvasado3)
        Me.tpEnvasado.Location = New System.Drawing.Point(4, 22)
        Me.tpEnvasado.Name = "tpEnvasado"
        Me.tpEnvasado.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEnvasado.Size = New System.Drawing.Size(1206, 181)
        Me.tpEnvasado.TabIndex = 0
        Me.tpEnvasado.Text = "Envasado"
        Me.tpEnvasado.UseVisualStyleBackColor = True
        '
        'pResumenEnvasado
        '
        Me.pResumenEnvasado.BackColor = System.Drawing.SystemColors.Control
        Me.pResumenEnvasado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pResumenEnvasado.Controls.Add(Me.Panel3)
        Me.pResumenEnvasado.Controls.Add(Me.Label10)
        Me.pResumenEnvasado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pResumenEnvasado.Location = New System.Drawing.Point(779, 3)
        Me.pResumenEnvasado.Name = "pResumenEnvasado"
        Me.pResumenEnvasado.Size = New System.Drawing.Size(424, 175)
        Me.pResumenEnvasado.TabIndex = 334
        Me.pResumenEnvasado.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.dgResumenEnvases)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(0, 23)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(422, 150)
        Me.Panel3.TabIndex = 340
        '
        'dgResumenEnvases
        '
        Me.dgResumenEnvases.AllowUserToAddRows = False
        Me.dgResumenEnvases.AllowUserToDeleteRows = False
        Me.dgResumenEnvases.AllowUserToResizeRows = False
        Me.dgResumenEnvases.BackgroundColor = System.Drawing.Color.White
        Me.dgResumenEnvases.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgResumenEnvases.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cResumenEnvase1, Me.cResumenEnvase2, Me.cResumenEnvase3, Me.cUnidadesEnvase, Me.cUnidadesValdadas, Me.cUnidadesPedientesEnvase})
        Me.dgResumenEnvases.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgResumenEnvases.Location = New System.Drawing.Point(0, 0)
        Me.dgResumenEnvases.Name = "dgResumenEnvases"
        Me.dgResumenEnvases.ReadOnly = True
        Me.dgResumenEnvases.RowHeadersWidth = 43
        Me.dgResumenEnvases.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgResumenEnvases.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgResumenEnvases.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgResumenEnvases.Size = New System.Drawing.Size(422, 150)
        Me.dgResumenEnvases.TabIndex = 332
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Margin = New System.Windows.Forms.Padding(0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(422, 23)
        Me.Label10.TabIndex = 339
        Me.Label10.Text = "RESUMEN ENVASADO"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pSinEnvasado
        '
        Me.pSinEnvasado.BackColor = System.Drawing.Color.Transparent
        Me.pSinEnvasado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pSinEnvasado.Controls.Add(Me.Label11)
        Me.pSinEnvasado.Dock = System.Windows.Forms.DockStyle.Left
        Me.pSinEnvasado.Location = New System.Drawing.Point(585, 3)
        Me.pSinEnvasado.Name = "pSinEnvasado"
        Me.pSinEnvasado.Size = New System.Drawing.Size(194, 175)
        Me.pSinEnvasado.TabIndex = 333
        Me.pSinEnvasado.Visible = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Margin = New System.Windows.Forms.Padding(0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(192, 23)
        Me.Label11.TabIndex = 339
        Me.Label11.Text = "SIN ENVASADO"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pEnvasado1
        '
        Me.pEnvasado1.BackColor = System.Drawing.Color.Transparent
        Me.pEnvasado1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pEnvasado1.Controls.Add(Me.Label16)
        Me.pEnvasado1.Controls.Add(Me.Label17)
        Me.pEnvasado1.Controls.Add(Me.Label18)
        Me.pEnvasado1.Controls.Add(Me.lbTipoEnvaseAutomatico1)
        Me.pEnvasado1.Controls.Add(Me.lbCada1)
        Me.pEnvasado1.Controls.Add(Me.lbEnvaseActual1)
        Me.pEnvasado1.Controls.Add(Me.lbCantidadAutomaticaEnvase1)
        Me.pEnvasado1.Controls.Add(Me.lbTipoEnvase1)
        Me.pEnvasado1.Controls.Add(Me.lbTipoEnvasado1)
        Me.pEnvasado1.Controls.Add(Me.ToolStrip2)
        Me.pEnvasado1.Dock = System.Windows.Forms.DockStyle.Left
        Me.pEnvasado1.Location = New System.Drawing.Point(391, 3)
        Me.pEnvasado1.Name = "pEnvasado1"
        Me.pEnvasado1.Size = New System.Drawing.Size(194, 175)
        Me.pEnvasado1.TabIndex = 331
        Me.pEnvasado1.Visible = False
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(12, 149)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(106, 15)
        Me.Label16.TabIndex = 368
        Me.Label16.Text = "Envase Actual"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(0, 25)
        Me.Label17.Margin = New System.Windows.Forms.Padding(0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(192, 23)
        Me.Label17.TabIndex = 339
        Me.Label17.Text = "ENVASADO 1"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(3, 51)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(76, 13)
        Me.Label18.TabIndex = 356
        Me.Label18.Text = "Tipo Envase"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTipoEnvaseAutomatico1
        '
        Me.lbTipoEnvaseAutomatico1.BackColor = System.Drawing.Color.LightYellow
        Me.lbTipoEnvaseAutomatico1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTipoEnvaseAutomatico1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTipoEnvaseAutomatico1.Location = New System.Drawing.Point(82, 118)
        Me.lbTipoEnvaseAutomatico1.Margin = New System.Windows.Forms.Padding(0)
        Me.lbTipoEnvaseAutomatico1.Name = "lbTipoEnvaseAutomatico1"
        Me.lbTipoEnvaseAutomatico1.Size = New System.Drawing.Size(97, 22)
        Me.lbTipoEnvaseAutomatico1.TabIndex = 365
        Me.lbTipoEnvaseAutomatico1.Text = "Unidades"
        Me.lbTipoEnvaseAutomatico1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbTipoEnvaseAutomatico1.Visible = False
        '
        'lbCada1
        '
        Me.lbCada1.AutoSize = True
        Me.lbCada1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCada1.Location = New System.Drawing.Point(7, 123)
        Me.lbCada1.Name = "lbCada1"
        Me.lbCada1.Size = New System.Drawing.Size(37, 13)
        Me.lbCada1.TabIndex = 366
        Me.lbCada1.Text = "Cada"
        Me.lbCada1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbCada1.Visible = False
        '
        'lbEnvaseActual1
        '
        Me.lbEnvaseActual1.BackColor = System.Drawing.Color.LightYellow
        Me.lbEnvaseActual1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbEnvaseActual1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnvaseActual1.Location = New System.Drawing.Point(121, 145)
        Me.lbEnvaseActual1.Margin = New System.Windows.Forms.Padding(0)
        Me.lbEnvaseActual1.Name = "lbEnvaseActual1"
        Me.lbEnvaseActual1.Size = New System.Drawing.Size(58, 22)
        Me.lbEnvaseActual1.TabIndex = 360
        Me.lbEnvaseActual1.Text = "1"
        Me.lbEnvaseActual1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCantidadAutomaticaEnvase1
        '
        Me.lbCantidadAutomaticaEnvase1.BackColor = System.Drawing.Color.LightYellow
        Me.lbCantidadAutomaticaEnvase1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCantidadAutomaticaEnvase1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCantidadAutomaticaEnvase1.Location = New System.Drawing.Point(47, 118)
        Me.lbCantidadAutomaticaEnvase1.Margin = New System.Windows.Forms.Padding(0)
        Me.lbCantidadAutomaticaEnvase1.Name = "lbCantidadAutomaticaEnvase1"
        Me.lbCantidadAutomaticaEnvase1.Size = New System.Drawing.Size(34, 22)
        Me.lbCantidadAutomaticaEnvase1.TabIndex = 367
        Me.lbCantidadAutomaticaEnvase1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbCantidadAutomaticaEnvase1.Visible = False
        '
        'lbTipoEnvase1
        '
        Me.lbTipoEnvase1.BackColor = System.Drawing.Color.LightYellow
        Me.lbTipoEnvase1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTipoEnvase1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTipoEnvase1.Location = New System.Drawing.Point(6, 67)
        Me.lbTipoEnvase1.Margin = New System.Windows.Forms.Padding(0)
        Me.lbTipoEnvase1.Name = "lbTipoEnvase1"
        Me.lbTipoEnvase1.Size = New System.Drawing.Size(173, 22)
        Me.lbTipoEnvase1.TabIndex = 357
        Me.lbTipoEnvase1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbTipoEnvasado1
        '
        Me.lbTipoEnvasado1.BackColor = System.Drawing.Color.LightYellow
        Me.lbTipoEnvasado1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTipoEnvasado1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTipoEnvasado1.Location = New System.Drawing.Point(6, 92)
        Me.lbTipoEnvasado1.Margin = New System.Windows.Forms.Padding(0)
        Me.lbTipoEnvasado1.Name = "lbTipoEnvasado1"
        Me.lbTipoEnvasado1.Size = New System.Drawing.Size(173, 22)
        Me.lbTipoEnvasado1.TabIndex = 358
        Me.lbTipoEnvasado1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCambiarEnvase1, Me.btnCerrarEnvase1, Me.btnCambioEnvase1, Me.btnImprimirEnvase1})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(192, 25)
        Me.ToolStrip2.TabIndex = 369
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'btnCambiarEnvase1
        '
        Me.btnCambiarEnvase1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCambiarEnvase1.Image = CType(resources.GetObject("btnCambiarEnvase1.Image"), System.Drawing.Image)
        Me.btnCambiarEnvase1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCambiarEnvase1.Name = "btnCambiarEnvase1"
        Me.btnCambiarEnvase1.Size = New System.Drawing.Size(23, 22)
        Me.btnCambiarEnvase1.Text = "Cambiar Envase Actual"
        Me.btnCambiarEnvase1.ToolTipText = "Cambiar Envase Actual"
        '
        'btnCerrarEnvase1
        '
        Me.btnCerrarEnvase1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCerrarEnvase1.Image = CType(resources.GetObject("btnCerrarEnvase1.Image"), System.Drawing.Image)
        Me.btnCerrarEnvase1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrarEnvase1.Name = "btnCerrarEnvase1"
        Me.btnCerrarEnvase1.Size = New System.Drawing.Size(23, 22)
        Me.btnCerrarEnvase1.Text = "Cerrar Envase Actual"
        '
        'btnCambioEnvase1
        '
        Me.btnCambioEnvase1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCambioEnvase1.Image = CType(resources.GetObject("btnCambioEnvase1.Image"), System.Drawing.Image)
        Me.btnCambioEnvase1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCambioEnvase1.Name = "btnCambioEnvase1"
        Me.btnCambioEnvase1.Size = New System.Drawing.Size(23, 22)
        Me.btnCambioEnvase1.Text = "Mover Unidades de Envase"
        '
        'btnImprimirEnvase1
        '
        Me.btnImprimirEnvase1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimirEnvase1.Image = CType(resources.GetObject("btnImprimirEnvase1.Image"), System.Drawing.Image)
        Me.btnImprimirEnvase1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimirEnvase1.Name = "btnImprimirEnvase1"
        Me.btnImprimirEnvase1.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimirEnvase1.Text = "Imprimir Etiqueta Envase"
        Me.btnImprimirEnvase1.Visible = False
        '
        'pEnvasado2
        '
        Me.pEnvasado2.BackColor = System.Drawing.Color.Transparent
        Me.pEnvasado2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pEnvasado2.Controls.Add(Me.Label5)
        Me.pEnvasado2.Controls.Add(Me.Label7)
        Me.pEnvasado2.Controls.Add(Me.Label8)
        Me.pEnvasado2.Controls.Add(Me.lbTipoEnvaseAutomatico2)
        Me.pEnvasado2.Controls.Add(Me.lbCada2)
        Me.pEnvasado2.Controls.Add(Me.lbEnvaseActual2)
        Me.pEnvasado2.Controls.Add(Me.lbCantidadAutomaticaEnvase2)
        Me.pEnvasado2.Controls.Add(Me.lbTipoEnvase2)
        Me.pEnvasado2.Controls.Add(Me.lbTipoEnvasado2)
        Me.pEnvasado2.Controls.Add(Me.ToolStrip3)
        Me.pEnvasado2.Dock = System.Windows.Forms.DockStyle.Left
        Me.pEnvasado2.Location = New System.Drawing.Point(197, 3)
        Me.pEnvasado2.Name = "pEnvasado2"
        Me.pEnvasado2.Size = New System.Drawing.Size(194, 175)
        Me.pEnvasado2.TabIndex = 330
        Me.pEnvasado2.Visible = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 149)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 15)
        Me.Label5.TabIndex = 368
        Me.Label5.Text = "Envase Actual"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(0, 25)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(192, 23)
        Me.Label7.TabIndex = 339
        Me.Label7.Text = "ENVASADO 2"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 51)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(76, 13)
        Me.Label8.TabIndex = 356
        Me.Label8.Text = "Tipo Envase"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTipoEnvaseAutomatico2
        '
        Me.lbTipoEnvaseAutomatico2.BackColor = System.Drawing.Color.LightYellow
        Me.lbTipoEnvaseAutomatico2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTipoEnvaseAutomatico2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTipoEnvaseAutomatico2.Location = New System.Drawing.Point(82, 118)
        Me.lbTipoEnvaseAutomatico2.Margin = New System.Windows.Forms.Padding(0)
        Me.lbTipoEnvaseAutomatico2.Name = "lbTipoEnvaseAutomatico2"
        Me.lbTipoEnvaseAutomatico2.Size = New System.Drawing.Size(97, 22)
        Me.lbTipoEnvaseAutomatico2.TabIndex = 365
        Me.lbTipoEnvaseAutomatico2.Text = "Unidades"
        Me.lbTipoEnvaseAutomatico2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbTipoEnvaseAutomatico2.Visible = False
        '
        'lbCada2
        '
        Me.lbCada2.AutoSize = True
        Me.lbCada2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCada2.Location = New System.Drawing.Point(7, 123)
        Me.lbCada2.Name = "lbCada2"
        Me.lbCada2.Size = New System.Drawing.Size(37, 13)
        Me.lbCada2.TabIndex = 366
        Me.lbCada2.Text = "Cada"
        Me.lbCada2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbCada2.Visible = False
        '
        'lbEnvaseActual2
        '
        Me.lbEnvaseActual2.BackColor = System.Drawing.Color.LightYellow
        Me.lbEnvaseActual2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbEnvaseActual2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnvaseActual2.Location = New System.Drawing.Point(121, 145)
        Me.lbEnvaseActual2.Margin = New System.Windows.Forms.Padding(0)
        Me.lbEnvaseActual2.Name = "lbEnvaseActual2"
        Me.lbEnvaseActual2.Size = New System.Drawing.Size(58, 22)
        Me.lbEnvaseActual2.TabIndex = 360
        Me.lbEnvaseActual2.Text = "1"
        Me.lbEnvaseActual2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCantidadAutomaticaEnvase2
        '
        Me.lbCantidadAutomaticaEnvase2.BackColor = System.Drawing.Color.LightYellow
        Me.lbCantidadAutomaticaEnvase2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCantidadAutomaticaEnvase2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCantidadAutomaticaEnvase2.Location = New System.Drawing.Point(47, 118)
        Me.lbCantidadAutomaticaEnvase2.Margin = New System.Windows.Forms.Padding(0)
        Me.lbCantidadAutomaticaEnvase2.Name = "lbCantidadAutomaticaEnvase2"
        Me.lbCantidadAutomaticaEnvase2.Size = New System.Drawing.Size(34, 22)
        Me.lbCantidadAutomaticaEnvase2.TabIndex = 367
        Me.lbCantidadAutomaticaEnvase2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbCantidadAutomaticaEnvase2.Visible = False
        '
        'lbTipoEnvase2
        '
        Me.lbTipoEnvase2.BackColor = System.Drawing.Color.LightYellow
        Me.lbTipoEnvase2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTipoEnvase2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTipoEnvase2.Location = New System.Drawing.Point(6, 67)
        Me.lbTipoEnvase2.Margin = New System.Windows.Forms.Padding(0)
        Me.lbTipoEnvase2.Name = "lbTipoEnvase2"
        Me.lbTipoEnvase2.Size = New System.Drawing.Size(173, 22)
        Me.lbTipoEnvase2.TabIndex = 357
        Me.lbTipoEnvase2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbTipoEnvasado2
        '
        Me.lbTipoEnvasado2.BackColor = System.Drawing.Color.LightYellow
        Me.lbTipoEnvasado2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTipoEnvasado2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTipoEnvasado2.Location = New System.Drawing.Point(6, 92)
        Me.lbTipoEnvasado2.Margin = New System.Windows.Forms.Padding(0)
        Me.lbTipoEnvasado2.Name = "lbTipoEnvasado2"
        Me.lbTipoEnvasado2.Size = New System.Drawing.Size(173, 22)
        Me.lbTipoEnvasado2.TabIndex = 358
        Me.lbTipoEnvasado2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCambiarEnvase2, Me.btnCerrarEnvase2, Me.btnCambioEnvase2, Me.btnImprimirEnvase2})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(192, 25)
        Me.ToolStrip3.TabIndex = 370
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'btnCambiarEnvase2
        '
        Me.btnCambiarEnvase2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCambiarEnvase2.Image = CType(resources.GetObject("btnCambiarEnvase2.Image"), System.Drawing.Image)
        Me.btnCambiarEnvase2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCambiarEnvase2.Name = "btnCambiarEnvase2"
        Me.btnCambiarEnvase2.Size = New System.Drawing.Size(23, 22)
        Me.btnCambiarEnvase2.Text = "Cambiar Envase Actual"
        Me.btnCambiarEnvase2.ToolTipText = "Cambiar Envase Actual"
        '
        'btnCerrarEnvase2
        '
        Me.btnCerrarEnvase2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCerrarEnvase2.Image = CType(resources.GetObject("btnCerrarEnvase2.Image"), System.Drawing.Image)
        Me.btnCerrarEnvase2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrarEnvase2.Name = "btnCerrarEnvase2"
        Me.btnCerrarEnvase2.Size = New System.Drawing.Size(23, 22)
        Me.btnCerrarEnvase2.Text = "Cerrar Envase Actual"
        '
        'btnCambioEnvase2
        '
        Me.btnCambioEnvase2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCambioEnvase2.Image = CType(resources.GetObject("btnCambioEnvase2.Image"), System.Drawing.Image)
        Me.btnCambioEnvase2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCambioEnvase2.Name = "btnCambioEnvase2"
        Me.btnCambioEnvase2.Size = New System.Drawing.Size(23, 22)
        Me.btnCambioEnvase2.Text = "Mover Unidades de Envase"
        '
        'btnImprimirEnvase2
        '
        Me.btnImprimirEnvase2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimirEnvase2.Image = CType(resources.GetObject("btnImprimirEnvase2.Image"), System.Drawing.Image)
        Me.btnImprimirEnvase2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimirEnvase2.Name = "btnImprimirEnvase2"
        Me.btnImprimirEnvase2.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimirEnvase2.Text = "Imprimir Etiqueta Envase"
        Me.btnImprimirEnvase2.ToolTipText = "Imprimir Etiqueta Envase"
        Me.btnImprimirEnvase2.Visible = False
        '
        'pEnvasado3
        '
        Me.pEnvasado3.BackColor = System.Drawing.Color.Transparent
        Me.pEnvasado3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pEnvasado3.Controls.Add(Me.Label4)
        Me.pEnvasado3.Controls.Add(Me.Label20)
        Me.pEnvasado3.Controls.Add(Me.Label36)
        Me.pEnvasado3.Controls.Add(Me.lbTipoEnvaseAutomatico3)
        Me.pEnvasado3.Controls.Add(Me.lbCada3)
        Me.pEnvasado3.Controls.Add(Me.lbEnvaseActual3)
        Me.pEnvasado3.Controls.Add(Me.lbCantidadAutomaticaEnvase3)
        Me.pEnvasado3.Controls.Add(Me.lbTipoEnvase3)
        Me.pEnvasado3.Controls.Add(Me.lbTipoEnvasado3)
        Me.pEnvasado3.Controls.Add(Me.ToolStrip4)
        Me.pEnvasado3.Dock = System.Windows.Forms.DockStyle.Left
        Me.pEnvasado3.Location = New System.Drawing.Point(3, 3)
        Me.pEnvasado3.Name = "pEnvasado3"
        Me.pEnvasado3.Size = New System.Drawing.Size(194, 175)
        Me.pEnvasado3.TabIndex = 329
        Me.pEnvasado3.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 149)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 15)
        Me.Label4.TabIndex = 368
        Me.Label4.Text = "Envase Actual"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(0, 25)
        Me.Label20.Margin = New System.Windows.Forms.Padding(0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(192, 23)
        Me.Label20.TabIndex = 339
        Me.Label20.Text = "ENVASADO 3"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(3, 51)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(76, 13)
        Me.Label36.TabIndex = 356
        Me.Label36.Text = "Tipo Envase"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTipoEnvaseAutomatico3
        '
        Me.lbTipoEnvaseAutomatico3.BackColor = System.Drawing.Color.LightYellow
        Me.lbTipoEnvaseAutomatico3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTipoEnvaseAutomatico3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTipoEnvaseAutomatico3.Location = New System.Drawing.Point(82, 118)
        Me.lbTipoEnvaseAutomatico3.Margin = New System.Windows.Forms.Padding(0)
        Me.lbTipoEnvaseAutomatico3.Name = "lbTipoEnvaseAutomatico3"
        Me.lbTipoEnvaseAutomatico3.Size = New System.Drawing.Size(97, 22)
        Me.lbTipoEnvaseAutomatico3.TabIndex = 365
        Me.lbTipoEnvaseAutomatico3.Text = "Unidades"
        Me.lbTipoEnvaseAutomatico3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbTipoEnvaseAutomatico3.Visible = False
        '
        'lbCada3
        '
        Me.lbCada3.AutoSize = True
        Me.lbCada3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCada3.Location = New System.Drawing.Point(7, 123)
        Me.lbCada3.Name = "lbCada3"
        Me.lbCada3.Size = New System.Drawing.Size(37, 13)
        Me.lbCada3.TabIndex = 366
        Me.lbCada3.Text = "Cada"
        Me.lbCada3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbCada3.Visible = False
        '
        'lbEnvaseActual3
        '
        Me.lbEnvaseActual3.BackColor = System.Drawing.Color.LightYellow
        Me.lbEnvaseActual3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbEnvaseActual3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnvaseActual3.Location = New System.Drawing.Point(121, 145)
        Me.lbEnvaseActual3.Margin = New System.Windows.Forms.Padding(0)
        Me.lbEnvaseActual3.Name = "lbEnvaseActual3"
        Me.lbEnvaseActual3.Size = New System.Drawing.Size(58, 22)
        Me.lbEnvaseActual3.TabIndex = 360
        Me.lbEnvaseActual3.Text = "1"
        Me.lbEnvaseActual3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCantidadAutomaticaEnvase3
        '
        Me.lbCantidadAutomaticaEnvase3.BackColor = System.Drawing.Color.LightYellow
        Me.lbCantidadAutomaticaEnvase3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCantidadAutomaticaEnvase3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCantidadAutomaticaEnvase3.Location = New System.Drawing.Point(47, 118)
        Me.lbCantidadAutomaticaEnvase3.Margin = New System.Windows.Forms.Padding(0)
        Me.lbCantidadAutomaticaEnvase3.Name = "lbCantidadAutomaticaEnvase3"
        Me.lbCantidadAutomaticaEnvase3.Size = New System.Drawing.Size(34, 22)
        Me.lbCantidadAutomaticaEnvase3.TabIndex = 367
        Me.lbCantidadAutomaticaEnvase3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbCantidadAutomaticaEnvase3.Visible = False
        '
        'lbTipoEnvase3
        '
        Me.lbTipoEnvase3.BackColor = System.Drawing.Color.LightYellow
        Me.lbTipoEnvase3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTipoEnvase3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTipoEnvase3.Location = New System.Drawing.Point(6, 67)
        Me.lbTipoEnvase3.Margin = New System.Windows.Forms.Padding(0)
        Me.lbTipoEnvase3.Name = "lbTipoEnvase3"
        Me.lbTipoEnvase3.Size = New System.Drawing.Size(173, 22)
        Me.lbTipoEnvase3.TabIndex = 357
        Me.lbTipoEnvase3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbTipoEnvasado3
        '
        Me.lbTipoEnvasado3.BackColor = System.Drawing.Color.LightYellow
        Me.lbTipoEnvasado3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTipoEnvasado3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTipoEnvasado3.Location = New System.Drawing.Point(6, 92)
        Me.lbTipoEnvasado3.Margin = New System.Windows.Forms.Padding(0)
        Me.lbTipoEnvasado3.Name = "lbTipoEnvasado3"
        Me.lbTipoEnvasado3.Size = New System.Drawing.Size(173, 22)
        Me.lbTipoEnvasado3.TabIndex = 358
        Me.lbTipoEnvasado3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStrip4
        '
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCambiarEnvase3, Me.btnCerrarEnvase3, Me.btnCambioEnvase3, Me.btnImprimirEnvase3})
        Me.ToolStrip4.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(192, 25)
        Me.ToolStrip4.TabIndex = 371
        Me.ToolStrip4.Text = "ToolStrip4"
        '
        'btnCambiarEnvase3
        '
        Me.btnCambiarEnvase3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCambiarEnvase3.Image = CType(resources.GetObject("btnCambiarEnvase3.Image"), System.Drawing.Image)
        Me.btnCambiarEnvase3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCambiarEnvase3.Name = "btnCambiarEnvase3"
        Me.btnCambiarEnvase3.Size = New System.Drawing.Size(23, 22)
        Me.btnCambiarEnvase3.Text = "Cambiar Envase Actual"
        Me.btnCambiarEnvase3.ToolTipText = "Cambiar Envase Actual"
        '
        'btnCerrarEnvase3
        '
        Me.btnCerrarEnvase3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCerrarEnvase3.Image = CType(resources.GetObject("btnCerrarEnvase3.Image"), System.Drawing.Image)
        Me.btnCerrarEnvase3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrarEnvase3.Name = "btnCerrarEnvase3"
        Me.btnCerrarEnvase3.Size = New System.Drawing.Size(23, 22)
        Me.btnCerrarEnvase3.Text = "Cerrar Envase Actual"
        '
        'btnCambioEnvase3
        '
        Me.btnCambioEnvase3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCambioEnvase3.Image = CType(resources.GetObject("btnCambioEnvase3.Image"), System.Drawing.Image)
        Me.btnCambioEnvase3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCambioEnvase3.Name = "btnCambioEnvase3"
        Me.btnCambioEnvase3.Size = New System.Drawing.Size(23, 22)
        Me.btnCambioEnvase3.Text = "Mover Unidades de Envase"
        '
        'btnImprimirEnvase3
        '
        Me.btnImprimirEnvase3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimirEnvase3.Image = CType(resources.GetObject("btnImprimirEnvase3.Image"), System.Drawing.Image)
        Me.btnImprimirEnvase3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimirEnvase3.Name = "btnImprimirEnvase3"
        Me.btnImprimirEnvase3.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimirEnvase3.Text = "Imprimir Etiqueta Envase"
        Me.btnImprimirEnvase3.ToolTipText = "Imprimir Etiqueta Envase"
        Me.btnImprimirEnvase3.Visible = False
        '
        'tpMateriasPrimas
        '
        Me.tpMateriasPrimas.Controls.Add(Me.dgResumenMP)
        Me.tpMateriasPrimas.Controls.Add(Me.ToolStrip6)
        Me.tpMateriasPrimas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpMateriasPrimas.Location = New System.Drawing.Point(4, 22)
        Me.tpMateriasPrimas.Name = "tpMateriasPrimas"
        Me.tpMateriasPrimas.Padding = New System.Windows.Forms.Padding(3)
        Me.tpMateriasPrimas.Size = New System.Drawing.Size(1206, 181)
        Me.tpMateriasPrimas.TabIndex = 1
        Me.tpMateriasPrimas.Text = "Materias Primas"
        Me.tpMateriasPrimas.UseVisualStyleBackColor = True
        '
        'dgResumenMP
        '
        Me.dgResumenMP.AllowUserToAddRows = False
        Me.dgResumenMP.AllowUserToDeleteRows = False
        Me.dgResumenMP.AllowUserToOrderColumns = True
        Me.dgResumenMP.BackgroundColor = System.Drawing.Color.White
        Me.dgResumenMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgResumenMP.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNMateriaPrima, Me.cReferenciaMateriaPrima, Me.cMateriaPrima, Me.cColorMateriaPrima, Me.cUdMateriaPrima, Me.cCantidadNecesaria, Me.cCantidadConsumida})
        Me.dgResumenMP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgResumenMP.Location = New System.Drawing.Point(3, 28)
        Me.dgResumenMP.Name = "dgResumenMP"
        Me.dgResumenMP.ReadOnly = True
        Me.dgResumenMP.RowHeadersVisible = False
        Me.dgResumenMP.RowHeadersWidth = 43
        Me.dgResumenMP.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgResumenMP.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgResumenMP.Size = New System.Drawing.Size(1200, 150)
        Me.dgResumenMP.TabIndex = 373
        '
        'ToolStrip6
        '
        Me.ToolStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnConsumoMP})
        Me.ToolStrip6.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip6.Name = "ToolStrip6"
        Me.ToolStrip6.Size = New System.Drawing.Size(1200, 25)
        Me.ToolStrip6.TabIndex = 372
        Me.ToolStrip6.Text = "ToolStrip6"
        '
        'btnConsumoMP
        '
        Me.btnConsumoMP.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnConsumoMP.Image = CType(resources.GetObject("btnConsumoMP.Image"), System.Drawing.Image)
        Me.btnConsumoMP.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnConsumoMP.Name = "btnConsumoMP"
        Me.btnConsumoMP.Size = New System.Drawing.Size(23, 22)
        Me.btnConsumoMP.Text = "Consumo Materias Primas"
        Me.btnConsumoMP.ToolTipText = "Consumo Materias Primas"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 17)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1214, 85)
        Me.Panel2.TabIndex = 335
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 7
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Panel4, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label13, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lbArticulo, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lbReferencia, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label12, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lbProceso, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label14, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lbColor, 6, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lbTipoProceso, 6, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label15, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lbTalla, 5, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1214, 61)
        Me.TableLayoutPanel2.TabIndex = 335
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnCambioEstadoProceso)
        Me.Panel4.Controls.Add(Me.lbEstadoProceso)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(794, 29)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(160, 25)
        Me.Panel4.TabIndex = 372
        '
        'btnCambioEstadoProceso
        '
        Me.btnCambioEstadoProceso.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambioEstadoProceso.Image = CType(resources.GetObject("btnCambioEstadoProceso.Image"), System.Drawing.Image)
        Me.btnCambioEstadoProceso.Location = New System.Drawing.Point(123, 1)
        Me.btnCambioEstadoProceso.Name = "btnCambioEstadoProceso"
        Me.btnCambioEstadoProceso.Size = New System.Drawing.Size(34, 23)
        Me.btnCambioEstadoProceso.TabIndex = 365
        Me.btnCambioEstadoProceso.UseVisualStyleBackColor = True
        '
        'lbEstadoProceso
        '
        Me.lbEstadoProceso.BackColor = System.Drawing.Color.LightYellow
        Me.lbEstadoProceso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbEstadoProceso.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEstadoProceso.Location = New System.Drawing.Point(2, 2)
        Me.lbEstadoProceso.Margin = New System.Windows.Forms.Padding(2)
        Me.lbEstadoProceso.Name = "lbEstadoProceso"
        Me.lbEstadoProceso.Size = New System.Drawing.Size(119, 21)
        Me.lbEstadoProceso.TabIndex = 362
        Me.lbEstadoProceso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(2, 6)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 21)
        Me.Label13.TabIndex = 173
        Me.Label13.Text = "Artículo:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbArticulo
        '
        Me.lbArticulo.BackColor = System.Drawing.Color.LightYellow
        Me.lbArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel2.SetColumnSpan(Me.lbArticulo, 3)
        Me.lbArticulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbArticulo.Location = New System.Drawing.Point(242, 6)
        Me.lbArticulo.Margin = New System.Windows.Forms.Padding(2)
        Me.lbArticulo.Name = "lbArticulo"
        Me.lbArticulo.Size = New System.Drawing.Size(710, 21)
        Me.lbArticulo.TabIndex = 176
        Me.lbArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbReferencia
        '
        Me.lbReferencia.BackColor = System.Drawing.Color.LightYellow
        Me.lbReferencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbReferencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbReferencia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbReferencia.Location = New System.Drawing.Point(102, 6)
        Me.lbReferencia.Margin = New System.Windows.Forms.Padding(2)
        Me.lbReferencia.Name = "lbReferencia"
        Me.lbReferencia.Size = New System.Drawing.Size(136, 21)
        Me.lbReferencia.TabIndex = 177
        Me.lbReferencia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(40, 29)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 25)
        Me.Label12.TabIndex = 186
        Me.Label12.Text = "Proceso:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbProceso
        '
        Me.lbProceso.BackColor = System.Drawing.Color.LightYellow
        Me.lbProceso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel2.SetColumnSpan(Me.lbProceso, 2)
        Me.lbProceso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbProceso.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProceso.Location = New System.Drawing.Point(102, 31)
        Me.lbProceso.Margin = New System.Windows.Forms.Padding(2)
        Me.lbProceso.Name = "lbProceso"
        Me.lbProceso.Size = New System.Drawing.Size(620, 21)
        Me.lbProceso.TabIndex = 358
        Me.lbProceso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(741, 29)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 25)
        Me.Label14.TabIndex = 359
        Me.Label14.Text = "Estado:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbColor
        '
        Me.lbColor.BackColor = System.Drawing.Color.LightYellow
        Me.lbColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbColor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbColor.Location = New System.Drawing.Point(1086, 6)
        Me.lbColor.Margin = New System.Windows.Forms.Padding(2)
        Me.lbColor.Name = "lbColor"
        Me.lbColor.Size = New System.Drawing.Size(126, 21)
        Me.lbColor.TabIndex = 174
        Me.lbColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbTipoProceso
        '
        Me.lbTipoProceso.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbTipoProceso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTipoProceso.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTipoProceso.Location = New System.Drawing.Point(1086, 31)
        Me.lbTipoProceso.Margin = New System.Windows.Forms.Padding(2)
        Me.lbTipoProceso.Name = "lbTipoProceso"
        Me.lbTipoProceso.Size = New System.Drawing.Size(126, 21)
        Me.lbTipoProceso.TabIndex = 360
        Me.lbTipoProceso.Text = "INTERNO"
        Me.lbTipoProceso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(996, 29)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(85, 25)
        Me.Label15.TabIndex = 361
        Me.Label15.Text = "Tipo Proceso:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTalla
        '
        Me.lbTalla.BackColor = System.Drawing.Color.LightYellow
        Me.lbTalla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTalla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTalla.Location = New System.Drawing.Point(956, 6)
        Me.lbTalla.Margin = New System.Windows.Forms.Padding(2)
        Me.lbTalla.Name = "lbTalla"
        Me.lbTalla.Size = New System.Drawing.Size(126, 21)
        Me.lbTalla.TabIndex = 175
        Me.lbTalla.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn1.HeaderText = "NArticulo"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn2.HeaderText = "IDLinea"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn3.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn4.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn5.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 75
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn6.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 75
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn7.HeaderText = "NEstado"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn8.HeaderText = "Estado"
        Me.DataGridViewTextBoxColumn8.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 60
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn9.HeaderText = "Medida"
        Me.DataGridViewTextBoxColumn9.MaxInputLength = 100
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn10.HeaderText = "Cant. Producir"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 60
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn11.HeaderText = "Estado"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 67
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn12.HeaderText = "Cant. Producida"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Width = 67
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn13.HeaderText = "NEstado"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 110
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn14.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 67
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn15.HeaderText = "Medida"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 50
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn16.HeaderText = "Cant. Producir"
        Me.DataGridViewTextBoxColumn16.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn17.HeaderText = "Cant. Producida"
        Me.DataGridViewTextBoxColumn17.MaxInputLength = 100
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Estado"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn18.Width = 75
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Width = 75
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn20.HeaderText = "NEstado"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn20.Visible = False
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn21.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Width = 67
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn22.HeaderText = "Medida"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn22.Visible = False
        Me.DataGridViewTextBoxColumn22.Width = 50
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn23.HeaderText = "Cant. Producir"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 67
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn24.HeaderText = "Cant. Producida"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn24.Width = 67
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Estado"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn25.Width = 150
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn26.Width = 75
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn27.Width = 75
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "NEstado"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn28.Visible = False
        '
        'DataGridViewTextBoxColumn29
        '
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn29.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Width = 67
        '
        'DataGridViewTextBoxColumn30
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn30.HeaderText = "Medida"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Width = 50
        '
        'DataGridViewTextBoxColumn31
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn31.HeaderText = "Cant. Producir"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Width = 67
        '
        'DataGridViewTextBoxColumn32
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn32.HeaderText = "Cant. Producida"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Width = 67
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "Estado"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cNArticulo
        '
        Me.cNArticulo.HeaderText = "NArticulo"
        Me.cNArticulo.Name = "cNArticulo"
        Me.cNArticulo.ReadOnly = True
        Me.cNArticulo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNArticulo.Visible = False
        '
        'cIDLinea
        '
        Me.cIDLinea.HeaderText = "IDLinea"
        Me.cIDLinea.Name = "cIDLinea"
        Me.cIDLinea.ReadOnly = True
        Me.cIDLinea.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cIDLinea.Visible = False
        '
        'cReferencia
        '
        Me.cReferencia.HeaderText = "Referencia"
        Me.cReferencia.Name = "cReferencia"
        Me.cReferencia.ReadOnly = True
        Me.cReferencia.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cReferencia.Width = 85
        '
        'cArticulo
        '
        Me.cArticulo.HeaderText = "Artículo"
        Me.cArticulo.Name = "cArticulo"
        Me.cArticulo.ReadOnly = True
        Me.cArticulo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cArticulo.Width = 150
        '
        'cTalla
        '
        Me.cTalla.HeaderText = "Talla"
        Me.cTalla.Name = "cTalla"
        Me.cTalla.ReadOnly = True
        Me.cTalla.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cTalla.Width = 75
        '
        'cColor
        '
        Me.cColor.HeaderText = "Color"
        Me.cColor.Name = "cColor"
        Me.cColor.ReadOnly = True
        Me.cColor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cColor.Width = 75
        '
        'cNEstado
        '
        Me.cNEstado.HeaderText = "NEstado"
        Me.cNEstado.Name = "cNEstado"
        Me.cNEstado.ReadOnly = True
        Me.cNEstado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNEstado.Visible = False
        '
        'cCantidad
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidad.DefaultCellStyle = DataGridViewCellStyle21
        Me.cCantidad.HeaderText = "Cantidad"
        Me.cCantidad.Name = "cCantidad"
        Me.cCantidad.ReadOnly = True
        Me.cCantidad.Width = 67
        '
        'cMedida
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cMedida.DefaultCellStyle = DataGridViewCellStyle22
        Me.cMedida.HeaderText = "Medida"
        Me.cMedida.Name = "cMedida"
        Me.cMedida.ReadOnly = True
        Me.cMedida.Width = 50
        '
        'cCantidadProducir
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadProducir.DefaultCellStyle = DataGridViewCellStyle23
        Me.cCantidadProducir.HeaderText = "Cant. Producir"
        Me.cCantidadProducir.Name = "cCantidadProducir"
        Me.cCantidadProducir.ReadOnly = True
        Me.cCantidadProducir.Width = 67
        '
        'cCantidadProducida
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadProducida.DefaultCellStyle = DataGridViewCellStyle4
        Me.cCantidadProducida.HeaderText = "Cant. Producida"
        Me.cCantidadProducida.Name = "cCantidadProducida"
        Me.cCantidadProducida.ReadOnly = True
        Me.cCantidadProducida.Width = 67
        '
        'cEstado
        '
        Me.cEstado.HeaderText = "Estado"
        Me.cEstado.Name = "cEstado"
        Me.cEstado.ReadOnly = True
        Me.cEstado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cNAlbaranSalida
        '
        Me.cNAlbaranSalida.HeaderText = "Nº Albarán"
        Me.cNAlbaranSalida.Name = "cNAlbaranSalida"
        Me.cNAlbaranSalida.ReadOnly = True
        Me.cNAlbaranSalida.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cNAlbaranSalida.Width = 80
        '
        'cFechaAlbaranSalida
        '
        Me.cFechaAlbaranSalida.HeaderText = "Fecha"
        Me.cFechaAlbaranSalida.Name = "cFechaAlbaranSalida"
        Me.cFechaAlbaranSalida.ReadOnly = True
        Me.cFechaAlbaranSalida.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cFechaAlbaranSalida.Width = 80
        '
        'cProveedorAlbaranSalida
        '
        Me.cProveedorAlbaranSalida.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cProveedorAlbaranSalida.HeaderText = "Proveedor"
        Me.cProveedorAlbaranSalida.Name = "cProveedorAlbaranSalida"
        Me.cProveedorAlbaranSalida.ReadOnly = True
        '
        'cOperarioAlbaranSalida
        '
        Me.cOperarioAlbaranSalida.HeaderText = "Operario"
        Me.cOperarioAlbaranSalida.Name = "cOperarioAlbaranSalida"
        Me.cOperarioAlbaranSalida.ReadOnly = True
        Me.cOperarioAlbaranSalida.Width = 160
        '
        'cNAlbaranEntrada
        '
        Me.cNAlbaranEntrada.HeaderText = "Nº Albarán"
        Me.cNAlbaranEntrada.Name = "cNAlbaranEntrada"
        Me.cNAlbaranEntrada.ReadOnly = True
        Me.cNAlbaranEntrada.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cNAlbaranEntrada.Width = 80
        '
        'cFechaAlbaranEntrada
        '
        Me.cFechaAlbaranEntrada.HeaderText = "Fecha"
        Me.cFechaAlbaranEntrada.Name = "cFechaAlbaranEntrada"
        Me.cFechaAlbaranEntrada.ReadOnly = True
        Me.cFechaAlbaranEntrada.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cFechaAlbaranEntrada.Width = 80
        '
        'cProveedorAlbaranEntrada
        '
        Me.cProveedorAlbaranEntrada.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cProveedorAlbaranEntrada.HeaderText = "Proveedor"
        Me.cProveedorAlbaranEntrada.Name = "cProveedorAlbaranEntrada"
        Me.cProveedorAlbaranEntrada.ReadOnly = True
        Me.cProveedorAlbaranEntrada.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cOperarioAlbaranEntrada
        '
        Me.cOperarioAlbaranEntrada.HeaderText = "Operario"
        Me.cOperarioAlbaranEntrada.Name = "cOperarioAlbaranEntrada"
        Me.cOperarioAlbaranEntrada.ReadOnly = True
        Me.cOperarioAlbaranEntrada.Width = 160
        '
        'cResumenEnvase1
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cResumenEnvase1.DefaultCellStyle = DataGridViewCellStyle16
        Me.cResumenEnvase1.HeaderText = "Envase 1"
        Me.cResumenEnvase1.Name = "cResumenEnvase1"
        Me.cResumenEnvase1.ReadOnly = True
        Me.cResumenEnvase1.Visible = False
        '
        'cResumenEnvase2
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cResumenEnvase2.DefaultCellStyle = DataGridViewCellStyle17
        Me.cResumenEnvase2.HeaderText = "Envase 2"
        Me.cResumenEnvase2.Name = "cResumenEnvase2"
        Me.cResumenEnvase2.ReadOnly = True
        Me.cResumenEnvase2.Visible = False
        '
        'cResumenEnvase3
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cResumenEnvase3.DefaultCellStyle = DataGridViewCellStyle18
        Me.cResumenEnvase3.HeaderText = "Envase 3"
        Me.cResumenEnvase3.Name = "cResumenEnvase3"
        Me.cResumenEnvase3.ReadOnly = True
        Me.cResumenEnvase3.Visible = False
        '
        'cUnidadesEnvase
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cUnidadesEnvase.DefaultCellStyle = DataGridViewCellStyle19
        Me.cUnidadesEnvase.HeaderText = "Unidades"
        Me.cUnidadesEnvase.Name = "cUnidadesEnvase"
        Me.cUnidadesEnvase.ReadOnly = True
        Me.cUnidadesEnvase.Width = 110
        '
        'cUnidadesValdadas
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cUnidadesValdadas.DefaultCellStyle = DataGridViewCellStyle20
        Me.cUnidadesValdadas.HeaderText = "Unidades Validadas"
        Me.cUnidadesValdadas.Name = "cUnidadesValdadas"
        Me.cUnidadesValdadas.ReadOnly = True
        Me.cUnidadesValdadas.Width = 110
        '
        'cUnidadesPedientesEnvase
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cUnidadesPedientesEnvase.DefaultCellStyle = DataGridViewCellStyle5
        Me.cUnidadesPedientesEnvase.HeaderText = "Unidades Ptes. Validar"
        Me.cUnidadesPedientesEnvase.Name = "cUnidadesPedientesEnvase"
        Me.cUnidadesPedientesEnvase.ReadOnly = True
        Me.cUnidadesPedientesEnvase.Width = 110
        '
        'cNMateriaPrima
        '
        Me.cNMateriaPrima.HeaderText = "NMateriaPrima"
        Me.cNMateriaPrima.Name = "cNMateriaPrima"
        Me.cNMateriaPrima.ReadOnly = True
        Me.cNMateriaPrima.Visible = False
        '
        'cReferenciaMateriaPrima
        '
        Me.cReferenciaMateriaPrima.HeaderText = "Ref."
        Me.cReferenciaMateriaPrima.MaxInputLength = 50
        Me.cReferenciaMateriaPrima.Name = "cReferenciaMateriaPrima"
        Me.cReferenciaMateriaPrima.ReadOnly = True
        '
        'cMateriaPrima
        '
        Me.cMateriaPrima.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cMateriaPrima.HeaderText = "Materia Prima"
        Me.cMateriaPrima.MaxInputLength = 100
        Me.cMateriaPrima.Name = "cMateriaPrima"
        Me.cMateriaPrima.ReadOnly = True
        '
        'cColorMateriaPrima
        '
        Me.cColorMateriaPrima.HeaderText = "Color"
        Me.cColorMateriaPrima.Name = "cColorMateriaPrima"
        Me.cColorMateriaPrima.ReadOnly = True
        Me.cColorMateriaPrima.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cColorMateriaPrima.Width = 150
        '
        'cUdMateriaPrima
        '
        Me.cUdMateriaPrima.HeaderText = "Medida"
        Me.cUdMateriaPrima.Name = "cUdMateriaPrima"
        Me.cUdMateriaPrima.ReadOnly = True
        Me.cUdMateriaPrima.Width = 70
        '
        'cCantidadNecesaria
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadNecesaria.DefaultCellStyle = DataGridViewCellStyle6
        Me.cCantidadNecesaria.HeaderText = "Cant. Necesaria"
        Me.cCantidadNecesaria.Name = "cCantidadNecesaria"
        Me.cCantidadNecesaria.ReadOnly = True
        '
        'cCantidadConsumida
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadConsumida.DefaultCellStyle = DataGridViewCellStyle7
        Me.cCantidadConsumida.HeaderText = "Cant. Consumida"
        Me.cCantidadConsumida.Name = "cCantidadConsumida"
        Me.cCantidadConsumida.ReadOnly = True
        '
        'frmDatosOrdenProduccion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1220, 773)
        Me.ControlBox = False
        Me.Controls.Add(Me.dgResumen)
        Me.Controls.Add(Me.gbDetalleProceso)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "frmDatosOrdenProduccion"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Datos Orden Producción"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.dgResumen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.gbDetalleProceso.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tpUnidades.ResumeLayout(False)
        Me.tpUnidades.PerformLayout()
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        Me.tpAlbaranesSalida.ResumeLayout(False)
        Me.tpAlbaranesSalida.PerformLayout()
        CType(Me.dgAlbaranesSalida, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip8.ResumeLayout(False)
        Me.ToolStrip8.PerformLayout()
        Me.tpAlbaranesEntrada.ResumeLayout(False)
        Me.tpAlbaranesEntrada.PerformLayout()
        CType(Me.dgAlbaranesEntrada, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsAlbEntrada.ResumeLayout(False)
        Me.tsAlbEntrada.PerformLayout()
        Me.tpRevision.ResumeLayout(False)
        Me.tpRevision.PerformLayout()
        Me.ToolStrip9.ResumeLayout(False)
        Me.ToolStrip9.PerformLayout()
        Me.tpEnvasado.ResumeLayout(False)
        Me.pResumenEnvasado.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.dgResumenEnvases, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pSinEnvasado.ResumeLayout(False)
        Me.pEnvasado1.ResumeLayout(False)
        Me.pEnvasado1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.pEnvasado2.ResumeLayout(False)
        Me.pEnvasado2.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.pEnvasado3.ResumeLayout(False)
        Me.pEnvasado3.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.tpMateriasPrimas.ResumeLayout(False)
        Me.tpMateriasPrimas.PerformLayout()
        CType(Me.dgResumenMP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip6.ResumeLayout(False)
        Me.ToolStrip6.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
