Partial Class frmListadoArtPendServiryFactVentas
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListadoArtPendServiryFactVentas))
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lbImportePendienteServir = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbImporteFacturado = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbTotalPend = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbTotalFac = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbTotalVenta = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbImporteVenta = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PanelSeries = New System.Windows.Forms.Panel()
        Me.btnBuscarSeries = New System.Windows.Forms.Button()
        Me.lbSeries = New System.Windows.Forms.Label()
        Me.ckSeries = New System.Windows.Forms.CheckBox()
        Me.PanelFamilia = New System.Windows.Forms.Panel()
        Me.ckSubfamilia = New System.Windows.Forms.CheckBox()
        Me.lbRefFamilia = New System.Windows.Forms.Label()
        Me.lbFamilia = New System.Windows.Forms.Label()
        Me.btnBuscarFamilia = New System.Windows.Forms.Button()
        Me.PanelSubfamilia = New System.Windows.Forms.Panel()
        Me.lbRefSubfamilia = New System.Windows.Forms.Label()
        Me.lbSubfamilia = New System.Windows.Forms.Label()
        Me.btnBuscarSubfamilia = New System.Windows.Forms.Button()
        Me.chRepresentante = New System.Windows.Forms.CheckBox()
        Me.btnBuscarRepresentante = New System.Windows.Forms.Button()
        Me.txtRepresentante = New System.Windows.Forms.TextBox()
        Me.chSoloVendidos = New System.Windows.Forms.CheckBox()
        Me.PanelFecha = New System.Windows.Forms.Panel()
        Me.dtDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtHasta = New System.Windows.Forms.DateTimePicker()
        Me.ckFechaLiquidación = New System.Windows.Forms.CheckBox()
        Me.chCliente = New System.Windows.Forms.CheckBox()
        Me.pCliente = New System.Windows.Forms.Panel()
        Me.lbNCliente = New System.Windows.Forms.Label()
        Me.btnBuscaCliente = New System.Windows.Forms.Button()
        Me.lbCliente = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbAgrupacion = New System.Windows.Forms.ComboBox()
        Me.ckTemporada = New System.Windows.Forms.CheckBox()
        Me.ckCalidad = New System.Windows.Forms.CheckBox()
        Me.ckMarca = New System.Windows.Forms.CheckBox()
        Me.ckFamilia = New System.Windows.Forms.CheckBox()
        Me.ckCategoria = New System.Windows.Forms.CheckBox()
        Me.PanelCategoria = New System.Windows.Forms.Panel()
        Me.lbRefCategoria = New System.Windows.Forms.Label()
        Me.lbCategoria = New System.Windows.Forms.Label()
        Me.btnBuscarCategoria = New System.Windows.Forms.Button()
        Me.PanelArticulo = New System.Windows.Forms.Panel()
        Me.btnBuscarArticulos = New System.Windows.Forms.Button()
        Me.txtRefArticulo = New System.Windows.Forms.TextBox()
        Me.lbNomArticulo = New System.Windows.Forms.Label()
        Me.ckArticulo = New System.Windows.Forms.CheckBox()
        Me.btnFiltrar = New System.Windows.Forms.Button()
        Me.PanelMarca = New System.Windows.Forms.Panel()
        Me.lbRefMarca = New System.Windows.Forms.Label()
        Me.btnBuscarMarca = New System.Windows.Forms.Button()
        Me.lbMarca = New System.Windows.Forms.Label()
        Me.PanelCalidad = New System.Windows.Forms.Panel()
        Me.lbRefCalidad = New System.Windows.Forms.Label()
        Me.btnBuscarCalidad = New System.Windows.Forms.Button()
        Me.lbCalidad = New System.Windows.Forms.Label()
        Me.PanelTemporada = New System.Windows.Forms.Panel()
        Me.lbRefTemporada = New System.Windows.Forms.Label()
        Me.btnBuscarTemporada = New System.Windows.Forms.Button()
        Me.lbTemporada = New System.Windows.Forms.Label()
        Me.TreeGrid = New AdvancedDataGridView.TreeGridView()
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
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbFacturado = New System.Windows.Forms.ComboBox()
        Me.cNombreArticulo2 = New AdvancedDataGridView.TreeGridColumn()
        Me.cReferencia2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColor2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTalla = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPendServ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFacturado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cVenta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPrecio2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImporte2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanelSeries.SuspendLayout()
        Me.PanelFamilia.SuspendLayout()
        Me.PanelSubfamilia.SuspendLayout()
        Me.PanelFecha.SuspendLayout()
        Me.pCliente.SuspendLayout()
        Me.PanelCategoria.SuspendLayout()
        Me.PanelArticulo.SuspendLayout()
        Me.PanelMarca.SuspendLayout()
        Me.PanelCalidad.SuspendLayout()
        Me.PanelTemporada.SuspendLayout()
        CType(Me.TreeGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnImprimir})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1029, 25)
        Me.ToolStrip1.TabIndex = 6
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
        'btnImprimir
        '
        Me.btnImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimir.ToolTipText = "Imprimir"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lbImportePendienteServir)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.lbImporteFacturado)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.lbTotalPend)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.lbTotalFac)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.lbTotalVenta)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.lbImporteVenta)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Location = New System.Drawing.Point(0, 673)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1029, 57)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Totales"
        '
        'lbImportePendienteServir
        '
        Me.lbImportePendienteServir.BackColor = System.Drawing.SystemColors.Info
        Me.lbImportePendienteServir.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImportePendienteServir.Location = New System.Drawing.Point(679, 29)
        Me.lbImportePendienteServir.Name = "lbImportePendienteServir"
        Me.lbImportePendienteServir.Size = New System.Drawing.Size(103, 19)
        Me.lbImportePendienteServir.TabIndex = 33
        Me.lbImportePendienteServir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(676, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 13)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "Imp. Pend. Serv."
        '
        'lbImporteFacturado
        '
        Me.lbImporteFacturado.BackColor = System.Drawing.SystemColors.Info
        Me.lbImporteFacturado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImporteFacturado.Location = New System.Drawing.Point(788, 29)
        Me.lbImporteFacturado.Name = "lbImporteFacturado"
        Me.lbImporteFacturado.Size = New System.Drawing.Size(103, 19)
        Me.lbImporteFacturado.TabIndex = 31
        Me.lbImporteFacturado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(785, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(94, 13)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "Imp. Facturado"
        '
        'lbTotalPend
        '
        Me.lbTotalPend.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalPend.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalPend.Location = New System.Drawing.Point(63, 29)
        Me.lbTotalPend.Name = "lbTotalPend"
        Me.lbTotalPend.Size = New System.Drawing.Size(103, 19)
        Me.lbTotalPend.TabIndex = 27
        Me.lbTotalPend.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(60, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(109, 13)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Cant. Pend. Serv."
        '
        'lbTotalFac
        '
        Me.lbTotalFac.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalFac.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalFac.Location = New System.Drawing.Point(172, 29)
        Me.lbTotalFac.Name = "lbTotalFac"
        Me.lbTotalFac.Size = New System.Drawing.Size(103, 19)
        Me.lbTotalFac.TabIndex = 25
        Me.lbTotalFac.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(169, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(98, 13)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "Cant. Facturada"
        '
        'lbTotalVenta
        '
        Me.lbTotalVenta.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalVenta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalVenta.Location = New System.Drawing.Point(284, 29)
        Me.lbTotalVenta.Name = "lbTotalVenta"
        Me.lbTotalVenta.Size = New System.Drawing.Size(103, 19)
        Me.lbTotalVenta.TabIndex = 23
        Me.lbTotalVenta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(281, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 13)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Cant. Vendida"
        '
        'lbImporteVenta
        '
        Me.lbImporteVenta.BackColor = System.Drawing.SystemColors.Info
        Me.lbImporteVenta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImporteVenta.Location = New System.Drawing.Point(897, 29)
        Me.lbImporteVenta.Name = "lbImporteVenta"
        Me.lbImporteVenta.Size = New System.Drawing.Size(103, 19)
        Me.lbImporteVenta.TabIndex = 21
        Me.lbImporteVenta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(894, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(90, 13)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "Importe Venta"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.cbFacturado)
        Me.GroupBox1.Controls.Add(Me.PanelSeries)
        Me.GroupBox1.Controls.Add(Me.ckSeries)
        Me.GroupBox1.Controls.Add(Me.PanelFamilia)
        Me.GroupBox1.Controls.Add(Me.chRepresentante)
        Me.GroupBox1.Controls.Add(Me.btnBuscarRepresentante)
        Me.GroupBox1.Controls.Add(Me.txtRepresentante)
        Me.GroupBox1.Controls.Add(Me.chSoloVendidos)
        Me.GroupBox1.Controls.Add(Me.PanelFecha)
        Me.GroupBox1.Controls.Add(Me.ckFechaLiquidación)
        Me.GroupBox1.Controls.Add(Me.chCliente)
        Me.GroupBox1.Controls.Add(Me.pCliente)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cbAgrupacion)
        Me.GroupBox1.Controls.Add(Me.ckTemporada)
        Me.GroupBox1.Controls.Add(Me.ckCalidad)
        Me.GroupBox1.Controls.Add(Me.ckMarca)
        Me.GroupBox1.Controls.Add(Me.ckFamilia)
        Me.GroupBox1.Controls.Add(Me.ckCategoria)
        Me.GroupBox1.Controls.Add(Me.PanelCategoria)
        Me.GroupBox1.Controls.Add(Me.PanelArticulo)
        Me.GroupBox1.Controls.Add(Me.ckArticulo)
        Me.GroupBox1.Controls.Add(Me.btnFiltrar)
        Me.GroupBox1.Controls.Add(Me.PanelMarca)
        Me.GroupBox1.Controls.Add(Me.PanelCalidad)
        Me.GroupBox1.Controls.Add(Me.PanelTemporada)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 25)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1029, 308)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filtro"
        '
        'PanelSeries
        '
        Me.PanelSeries.Controls.Add(Me.btnBuscarSeries)
        Me.PanelSeries.Controls.Add(Me.lbSeries)
        Me.PanelSeries.Location = New System.Drawing.Point(593, 246)
        Me.PanelSeries.Name = "PanelSeries"
        Me.PanelSeries.Size = New System.Drawing.Size(237, 24)
        Me.PanelSeries.TabIndex = 325
        Me.PanelSeries.Visible = False
        '
        'btnBuscarSeries
        '
        Me.btnBuscarSeries.BackColor = System.Drawing.Color.White
        Me.btnBuscarSeries.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarSeries.Image = CType(resources.GetObject("btnBuscarSeries.Image"), System.Drawing.Image)
        Me.btnBuscarSeries.Location = New System.Drawing.Point(206, 0)
        Me.btnBuscarSeries.Name = "btnBuscarSeries"
        Me.btnBuscarSeries.Size = New System.Drawing.Size(31, 23)
        Me.btnBuscarSeries.TabIndex = 325
        Me.btnBuscarSeries.UseVisualStyleBackColor = False
        '
        'lbSeries
        '
        Me.lbSeries.BackColor = System.Drawing.SystemColors.Info
        Me.lbSeries.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbSeries.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSeries.Location = New System.Drawing.Point(3, 1)
        Me.lbSeries.Name = "lbSeries"
        Me.lbSeries.Size = New System.Drawing.Size(197, 21)
        Me.lbSeries.TabIndex = 324
        Me.lbSeries.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ckSeries
        '
        Me.ckSeries.AutoSize = True
        Me.ckSeries.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckSeries.Location = New System.Drawing.Point(527, 250)
        Me.ckSeries.Name = "ckSeries"
        Me.ckSeries.Size = New System.Drawing.Size(62, 17)
        Me.ckSeries.TabIndex = 323
        Me.ckSeries.Text = "Series"
        '
        'PanelFamilia
        '
        Me.PanelFamilia.Controls.Add(Me.ckSubfamilia)
        Me.PanelFamilia.Controls.Add(Me.lbRefFamilia)
        Me.PanelFamilia.Controls.Add(Me.lbFamilia)
        Me.PanelFamilia.Controls.Add(Me.btnBuscarFamilia)
        Me.PanelFamilia.Controls.Add(Me.PanelSubfamilia)
        Me.PanelFamilia.Location = New System.Drawing.Point(81, 40)
        Me.PanelFamilia.Name = "PanelFamilia"
        Me.PanelFamilia.Size = New System.Drawing.Size(897, 48)
        Me.PanelFamilia.TabIndex = 322
        Me.PanelFamilia.Visible = False
        '
        'ckSubfamilia
        '
        Me.ckSubfamilia.AutoSize = True
        Me.ckSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckSubfamilia.Location = New System.Drawing.Point(3, 28)
        Me.ckSubfamilia.Name = "ckSubfamilia"
        Me.ckSubfamilia.Size = New System.Drawing.Size(86, 17)
        Me.ckSubfamilia.TabIndex = 292
        Me.ckSubfamilia.Text = "Subfamilia"
        '
        'lbRefFamilia
        '
        Me.lbRefFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefFamilia.Location = New System.Drawing.Point(45, 0)
        Me.lbRefFamilia.Name = "lbRefFamilia"
        Me.lbRefFamilia.Size = New System.Drawing.Size(138, 21)
        Me.lbRefFamilia.TabIndex = 274
        Me.lbRefFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbFamilia
        '
        Me.lbFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFamilia.Location = New System.Drawing.Point(192, 0)
        Me.lbFamilia.Name = "lbFamilia"
        Me.lbFamilia.Size = New System.Drawing.Size(647, 21)
        Me.lbFamilia.TabIndex = 273
        Me.lbFamilia.Text = "<NINGUNA>"
        Me.lbFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarFamilia
        '
        Me.btnBuscarFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarFamilia.Image = CType(resources.GetObject("btnBuscarFamilia.Image"), System.Drawing.Image)
        Me.btnBuscarFamilia.Location = New System.Drawing.Point(849, 0)
        Me.btnBuscarFamilia.Name = "btnBuscarFamilia"
        Me.btnBuscarFamilia.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscarFamilia.TabIndex = 265
        Me.btnBuscarFamilia.TabStop = False
        '
        'PanelSubfamilia
        '
        Me.PanelSubfamilia.Controls.Add(Me.lbRefSubfamilia)
        Me.PanelSubfamilia.Controls.Add(Me.lbSubfamilia)
        Me.PanelSubfamilia.Controls.Add(Me.btnBuscarSubfamilia)
        Me.PanelSubfamilia.Location = New System.Drawing.Point(92, 24)
        Me.PanelSubfamilia.Name = "PanelSubfamilia"
        Me.PanelSubfamilia.Size = New System.Drawing.Size(805, 23)
        Me.PanelSubfamilia.TabIndex = 300
        Me.PanelSubfamilia.Visible = False
        '
        'lbRefSubfamilia
        '
        Me.lbRefSubfamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefSubfamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefSubfamilia.Location = New System.Drawing.Point(3, 1)
        Me.lbRefSubfamilia.Name = "lbRefSubfamilia"
        Me.lbRefSubfamilia.Size = New System.Drawing.Size(115, 21)
        Me.lbRefSubfamilia.TabIndex = 295
        Me.lbRefSubfamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbSubfamilia
        '
        Me.lbSubfamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbSubfamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSubfamilia.Location = New System.Drawing.Point(124, 1)
        Me.lbSubfamilia.Name = "lbSubfamilia"
        Me.lbSubfamilia.Size = New System.Drawing.Size(623, 21)
        Me.lbSubfamilia.TabIndex = 294
        Me.lbSubfamilia.Text = "<NINGUNA>"
        Me.lbSubfamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarSubfamilia
        '
        Me.btnBuscarSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarSubfamilia.Image = CType(resources.GetObject("btnBuscarSubfamilia.Image"), System.Drawing.Image)
        Me.btnBuscarSubfamilia.Location = New System.Drawing.Point(757, 1)
        Me.btnBuscarSubfamilia.Name = "btnBuscarSubfamilia"
        Me.btnBuscarSubfamilia.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscarSubfamilia.TabIndex = 293
        Me.btnBuscarSubfamilia.TabStop = False
        '
        'chRepresentante
        '
        Me.chRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chRepresentante.Location = New System.Drawing.Point(9, 224)
        Me.chRepresentante.Name = "chRepresentante"
        Me.chRepresentante.Size = New System.Drawing.Size(114, 18)
        Me.chRepresentante.TabIndex = 319
        Me.chRepresentante.Text = "Representante"
        '
        'btnBuscarRepresentante
        '
        Me.btnBuscarRepresentante.BackColor = System.Drawing.Color.White
        Me.btnBuscarRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarRepresentante.Image = CType(resources.GetObject("btnBuscarRepresentante.Image"), System.Drawing.Image)
        Me.btnBuscarRepresentante.Location = New System.Drawing.Point(799, 219)
        Me.btnBuscarRepresentante.Name = "btnBuscarRepresentante"
        Me.btnBuscarRepresentante.Size = New System.Drawing.Size(31, 23)
        Me.btnBuscarRepresentante.TabIndex = 318
        Me.btnBuscarRepresentante.UseVisualStyleBackColor = False
        Me.btnBuscarRepresentante.Visible = False
        '
        'txtRepresentante
        '
        Me.txtRepresentante.Location = New System.Drawing.Point(126, 221)
        Me.txtRepresentante.MaxLength = 150
        Me.txtRepresentante.Name = "txtRepresentante"
        Me.txtRepresentante.Size = New System.Drawing.Size(667, 21)
        Me.txtRepresentante.TabIndex = 317
        Me.txtRepresentante.Visible = False
        '
        'chSoloVendidos
        '
        Me.chSoloVendidos.AutoSize = True
        Me.chSoloVendidos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chSoloVendidos.Location = New System.Drawing.Point(9, 277)
        Me.chSoloVendidos.Name = "chSoloVendidos"
        Me.chSoloVendidos.Size = New System.Drawing.Size(250, 17)
        Me.chSoloVendidos.TabIndex = 315
        Me.chSoloVendidos.Text = "Ver solo articulos con cantidad vendida"
        '
        'PanelFecha
        '
        Me.PanelFecha.Controls.Add(Me.dtDesde)
        Me.PanelFecha.Controls.Add(Me.Label1)
        Me.PanelFecha.Controls.Add(Me.Label3)
        Me.PanelFecha.Controls.Add(Me.dtHasta)
        Me.PanelFecha.Location = New System.Drawing.Point(125, 244)
        Me.PanelFecha.Name = "PanelFecha"
        Me.PanelFecha.Size = New System.Drawing.Size(337, 26)
        Me.PanelFecha.TabIndex = 314
        Me.PanelFecha.Visible = False
        '
        'dtDesde
        '
        Me.dtDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde.Location = New System.Drawing.Point(57, 4)
        Me.dtDesde.Name = "dtDesde"
        Me.dtDesde.Size = New System.Drawing.Size(95, 21)
        Me.dtDesde.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 15)
        Me.Label1.TabIndex = 165
        Me.Label1.Text = "Desde:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(156, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 15)
        Me.Label3.TabIndex = 167
        Me.Label3.Text = "Hasta:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtHasta
        '
        Me.dtHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta.Location = New System.Drawing.Point(210, 4)
        Me.dtHasta.Name = "dtHasta"
        Me.dtHasta.Size = New System.Drawing.Size(95, 21)
        Me.dtHasta.TabIndex = 1
        '
        'ckFechaLiquidación
        '
        Me.ckFechaLiquidación.AutoSize = True
        Me.ckFechaLiquidación.Checked = True
        Me.ckFechaLiquidación.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckFechaLiquidación.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckFechaLiquidación.Location = New System.Drawing.Point(9, 251)
        Me.ckFechaLiquidación.Name = "ckFechaLiquidación"
        Me.ckFechaLiquidación.Size = New System.Drawing.Size(63, 17)
        Me.ckFechaLiquidación.TabIndex = 313
        Me.ckFechaLiquidación.Text = "Fecha "
        '
        'chCliente
        '
        Me.chCliente.AutoSize = True
        Me.chCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCliente.Location = New System.Drawing.Point(9, 198)
        Me.chCliente.Name = "chCliente"
        Me.chCliente.Size = New System.Drawing.Size(66, 17)
        Me.chCliente.TabIndex = 310
        Me.chCliente.Text = "Cliente"
        '
        'pCliente
        '
        Me.pCliente.Controls.Add(Me.lbNCliente)
        Me.pCliente.Controls.Add(Me.btnBuscaCliente)
        Me.pCliente.Controls.Add(Me.lbCliente)
        Me.pCliente.Location = New System.Drawing.Point(126, 194)
        Me.pCliente.Name = "pCliente"
        Me.pCliente.Size = New System.Drawing.Size(852, 23)
        Me.pCliente.TabIndex = 311
        Me.pCliente.Visible = False
        '
        'lbNCliente
        '
        Me.lbNCliente.BackColor = System.Drawing.SystemColors.Info
        Me.lbNCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNCliente.Location = New System.Drawing.Point(0, 0)
        Me.lbNCliente.Name = "lbNCliente"
        Me.lbNCliente.Size = New System.Drawing.Size(138, 21)
        Me.lbNCliente.TabIndex = 280
        Me.lbNCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscaCliente
        '
        Me.btnBuscaCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscaCliente.Image = CType(resources.GetObject("btnBuscaCliente.Image"), System.Drawing.Image)
        Me.btnBuscaCliente.Location = New System.Drawing.Point(804, 0)
        Me.btnBuscaCliente.Name = "btnBuscaCliente"
        Me.btnBuscaCliente.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscaCliente.TabIndex = 268
        Me.btnBuscaCliente.TabStop = False
        '
        'lbCliente
        '
        Me.lbCliente.BackColor = System.Drawing.SystemColors.Info
        Me.lbCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCliente.Location = New System.Drawing.Point(147, 0)
        Me.lbCliente.Name = "lbCliente"
        Me.lbCliente.Size = New System.Drawing.Size(647, 21)
        Me.lbCliente.TabIndex = 279
        Me.lbCliente.Text = "<NINGUNA>"
        Me.lbCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(613, 278)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 15)
        Me.Label2.TabIndex = 309
        Me.Label2.Text = "Agrupado por:"
        '
        'cbAgrupacion
        '
        Me.cbAgrupacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAgrupacion.FormattingEnabled = True
        Me.cbAgrupacion.Items.AddRange(New Object() {"Sin Agrupar", "Familias", "Categorías", "Temporadas"})
        Me.cbAgrupacion.Location = New System.Drawing.Point(703, 275)
        Me.cbAgrupacion.Name = "cbAgrupacion"
        Me.cbAgrupacion.Size = New System.Drawing.Size(127, 21)
        Me.cbAgrupacion.TabIndex = 308
        '
        'ckTemporada
        '
        Me.ckTemporada.AutoSize = True
        Me.ckTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckTemporada.Location = New System.Drawing.Point(9, 146)
        Me.ckTemporada.Name = "ckTemporada"
        Me.ckTemporada.Size = New System.Drawing.Size(91, 17)
        Me.ckTemporada.TabIndex = 4
        Me.ckTemporada.Text = "Temporada"
        '
        'ckCalidad
        '
        Me.ckCalidad.AutoSize = True
        Me.ckCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckCalidad.Location = New System.Drawing.Point(9, 121)
        Me.ckCalidad.Name = "ckCalidad"
        Me.ckCalidad.Size = New System.Drawing.Size(69, 17)
        Me.ckCalidad.TabIndex = 3
        Me.ckCalidad.Text = "Calidad"
        '
        'ckMarca
        '
        Me.ckMarca.AutoSize = True
        Me.ckMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckMarca.Location = New System.Drawing.Point(9, 95)
        Me.ckMarca.Name = "ckMarca"
        Me.ckMarca.Size = New System.Drawing.Size(60, 17)
        Me.ckMarca.TabIndex = 2
        Me.ckMarca.Text = "Marca"
        '
        'ckFamilia
        '
        Me.ckFamilia.AutoSize = True
        Me.ckFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckFamilia.Location = New System.Drawing.Point(9, 45)
        Me.ckFamilia.Name = "ckFamilia"
        Me.ckFamilia.Size = New System.Drawing.Size(66, 17)
        Me.ckFamilia.TabIndex = 1
        Me.ckFamilia.Text = "Familia"
        '
        'ckCategoria
        '
        Me.ckCategoria.AutoSize = True
        Me.ckCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckCategoria.Location = New System.Drawing.Point(9, 20)
        Me.ckCategoria.Name = "ckCategoria"
        Me.ckCategoria.Size = New System.Drawing.Size(82, 17)
        Me.ckCategoria.TabIndex = 0
        Me.ckCategoria.Text = "Categoría"
        '
        'PanelCategoria
        '
        Me.PanelCategoria.Controls.Add(Me.lbRefCategoria)
        Me.PanelCategoria.Controls.Add(Me.lbCategoria)
        Me.PanelCategoria.Controls.Add(Me.btnBuscarCategoria)
        Me.PanelCategoria.Location = New System.Drawing.Point(126, 15)
        Me.PanelCategoria.Name = "PanelCategoria"
        Me.PanelCategoria.Size = New System.Drawing.Size(852, 23)
        Me.PanelCategoria.TabIndex = 284
        Me.PanelCategoria.Visible = False
        '
        'lbRefCategoria
        '
        Me.lbRefCategoria.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefCategoria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefCategoria.Location = New System.Drawing.Point(0, 0)
        Me.lbRefCategoria.Name = "lbRefCategoria"
        Me.lbRefCategoria.Size = New System.Drawing.Size(138, 21)
        Me.lbRefCategoria.TabIndex = 283
        Me.lbRefCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCategoria
        '
        Me.lbCategoria.BackColor = System.Drawing.SystemColors.Info
        Me.lbCategoria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCategoria.Location = New System.Drawing.Point(147, 0)
        Me.lbCategoria.Name = "lbCategoria"
        Me.lbCategoria.Size = New System.Drawing.Size(647, 21)
        Me.lbCategoria.TabIndex = 282
        Me.lbCategoria.Text = "<NINGUNA>"
        Me.lbCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarCategoria
        '
        Me.btnBuscarCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCategoria.Image = CType(resources.GetObject("btnBuscarCategoria.Image"), System.Drawing.Image)
        Me.btnBuscarCategoria.Location = New System.Drawing.Point(804, 0)
        Me.btnBuscarCategoria.Name = "btnBuscarCategoria"
        Me.btnBuscarCategoria.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscarCategoria.TabIndex = 264
        Me.btnBuscarCategoria.TabStop = False
        '
        'PanelArticulo
        '
        Me.PanelArticulo.Controls.Add(Me.btnBuscarArticulos)
        Me.PanelArticulo.Controls.Add(Me.txtRefArticulo)
        Me.PanelArticulo.Controls.Add(Me.lbNomArticulo)
        Me.PanelArticulo.Location = New System.Drawing.Point(124, 165)
        Me.PanelArticulo.Name = "PanelArticulo"
        Me.PanelArticulo.Size = New System.Drawing.Size(854, 26)
        Me.PanelArticulo.TabIndex = 6
        Me.PanelArticulo.Visible = False
        '
        'btnBuscarArticulos
        '
        Me.btnBuscarArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarArticulos.Image = CType(resources.GetObject("btnBuscarArticulos.Image"), System.Drawing.Image)
        Me.btnBuscarArticulos.Location = New System.Drawing.Point(806, 4)
        Me.btnBuscarArticulos.Name = "btnBuscarArticulos"
        Me.btnBuscarArticulos.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscarArticulos.TabIndex = 281
        Me.btnBuscarArticulos.TabStop = False
        '
        'txtRefArticulo
        '
        Me.txtRefArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefArticulo.Location = New System.Drawing.Point(3, 4)
        Me.txtRefArticulo.MaxLength = 50
        Me.txtRefArticulo.Name = "txtRefArticulo"
        Me.txtRefArticulo.Size = New System.Drawing.Size(135, 21)
        Me.txtRefArticulo.TabIndex = 0
        '
        'lbNomArticulo
        '
        Me.lbNomArticulo.BackColor = System.Drawing.SystemColors.Info
        Me.lbNomArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNomArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNomArticulo.Location = New System.Drawing.Point(147, 4)
        Me.lbNomArticulo.Name = "lbNomArticulo"
        Me.lbNomArticulo.Size = New System.Drawing.Size(649, 21)
        Me.lbNomArticulo.TabIndex = 135
        Me.lbNomArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ckArticulo
        '
        Me.ckArticulo.AutoSize = True
        Me.ckArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckArticulo.Location = New System.Drawing.Point(9, 173)
        Me.ckArticulo.Name = "ckArticulo"
        Me.ckArticulo.Size = New System.Drawing.Size(69, 17)
        Me.ckArticulo.TabIndex = 5
        Me.ckArticulo.Text = "Artículo"
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Image = CType(resources.GetObject("btnFiltrar.Image"), System.Drawing.Image)
        Me.btnFiltrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrar.Location = New System.Drawing.Point(849, 262)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(117, 38)
        Me.btnFiltrar.TabIndex = 9
        Me.btnFiltrar.TabStop = False
        Me.btnFiltrar.Text = "Generar Lista"
        Me.btnFiltrar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelMarca
        '
        Me.PanelMarca.Controls.Add(Me.lbRefMarca)
        Me.PanelMarca.Controls.Add(Me.btnBuscarMarca)
        Me.PanelMarca.Controls.Add(Me.lbMarca)
        Me.PanelMarca.Location = New System.Drawing.Point(126, 91)
        Me.PanelMarca.Name = "PanelMarca"
        Me.PanelMarca.Size = New System.Drawing.Size(852, 23)
        Me.PanelMarca.TabIndex = 286
        Me.PanelMarca.Visible = False
        '
        'lbRefMarca
        '
        Me.lbRefMarca.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefMarca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefMarca.Location = New System.Drawing.Point(0, 0)
        Me.lbRefMarca.Name = "lbRefMarca"
        Me.lbRefMarca.Size = New System.Drawing.Size(138, 21)
        Me.lbRefMarca.TabIndex = 276
        Me.lbRefMarca.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarMarca
        '
        Me.btnBuscarMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarMarca.Image = CType(resources.GetObject("btnBuscarMarca.Image"), System.Drawing.Image)
        Me.btnBuscarMarca.Location = New System.Drawing.Point(804, 0)
        Me.btnBuscarMarca.Name = "btnBuscarMarca"
        Me.btnBuscarMarca.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscarMarca.TabIndex = 266
        Me.btnBuscarMarca.TabStop = False
        '
        'lbMarca
        '
        Me.lbMarca.BackColor = System.Drawing.SystemColors.Info
        Me.lbMarca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMarca.Location = New System.Drawing.Point(147, 0)
        Me.lbMarca.Name = "lbMarca"
        Me.lbMarca.Size = New System.Drawing.Size(647, 21)
        Me.lbMarca.TabIndex = 275
        Me.lbMarca.Text = "<NINGUNA>"
        Me.lbMarca.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelCalidad
        '
        Me.PanelCalidad.Controls.Add(Me.lbRefCalidad)
        Me.PanelCalidad.Controls.Add(Me.btnBuscarCalidad)
        Me.PanelCalidad.Controls.Add(Me.lbCalidad)
        Me.PanelCalidad.Location = New System.Drawing.Point(126, 117)
        Me.PanelCalidad.Name = "PanelCalidad"
        Me.PanelCalidad.Size = New System.Drawing.Size(852, 23)
        Me.PanelCalidad.TabIndex = 288
        Me.PanelCalidad.Visible = False
        '
        'lbRefCalidad
        '
        Me.lbRefCalidad.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefCalidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefCalidad.Location = New System.Drawing.Point(0, 0)
        Me.lbRefCalidad.Name = "lbRefCalidad"
        Me.lbRefCalidad.Size = New System.Drawing.Size(138, 21)
        Me.lbRefCalidad.TabIndex = 278
        Me.lbRefCalidad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarCalidad
        '
        Me.btnBuscarCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCalidad.Image = CType(resources.GetObject("btnBuscarCalidad.Image"), System.Drawing.Image)
        Me.btnBuscarCalidad.Location = New System.Drawing.Point(804, 0)
        Me.btnBuscarCalidad.Name = "btnBuscarCalidad"
        Me.btnBuscarCalidad.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscarCalidad.TabIndex = 267
        Me.btnBuscarCalidad.TabStop = False
        '
        'lbCalidad
        '
        Me.lbCalidad.BackColor = System.Drawing.SystemColors.Info
        Me.lbCalidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCalidad.Location = New System.Drawing.Point(147, 0)
        Me.lbCalidad.Name = "lbCalidad"
        Me.lbCalidad.Size = New System.Drawing.Size(647, 21)
        Me.lbCalidad.TabIndex = 277
        Me.lbCalidad.Text = "<NINGUNA>"
        Me.lbCalidad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelTemporada
        '
        Me.PanelTemporada.Controls.Add(Me.lbRefTemporada)
        Me.PanelTemporada.Controls.Add(Me.btnBuscarTemporada)
        Me.PanelTemporada.Controls.Add(Me.lbTemporada)
        Me.PanelTemporada.Location = New System.Drawing.Point(126, 143)
        Me.PanelTemporada.Name = "PanelTemporada"
        Me.PanelTemporada.Size = New System.Drawing.Size(852, 23)
        Me.PanelTemporada.TabIndex = 289
        Me.PanelTemporada.Visible = False
        '
        'lbRefTemporada
        '
        Me.lbRefTemporada.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefTemporada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefTemporada.Location = New System.Drawing.Point(0, 0)
        Me.lbRefTemporada.Name = "lbRefTemporada"
        Me.lbRefTemporada.Size = New System.Drawing.Size(138, 21)
        Me.lbRefTemporada.TabIndex = 280
        Me.lbRefTemporada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarTemporada
        '
        Me.btnBuscarTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarTemporada.Image = CType(resources.GetObject("btnBuscarTemporada.Image"), System.Drawing.Image)
        Me.btnBuscarTemporada.Location = New System.Drawing.Point(804, 0)
        Me.btnBuscarTemporada.Name = "btnBuscarTemporada"
        Me.btnBuscarTemporada.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscarTemporada.TabIndex = 268
        Me.btnBuscarTemporada.TabStop = False
        '
        'lbTemporada
        '
        Me.lbTemporada.BackColor = System.Drawing.SystemColors.Info
        Me.lbTemporada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTemporada.Location = New System.Drawing.Point(147, 0)
        Me.lbTemporada.Name = "lbTemporada"
        Me.lbTemporada.Size = New System.Drawing.Size(647, 21)
        Me.lbTemporada.TabIndex = 279
        Me.lbTemporada.Text = "<NINGUNA>"
        Me.lbTemporada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TreeGrid
        '
        Me.TreeGrid.AllowUserToAddRows = False
        Me.TreeGrid.AllowUserToDeleteRows = False
        Me.TreeGrid.AllowUserToResizeRows = False
        Me.TreeGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TreeGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNombreArticulo2, Me.cReferencia2, Me.cColor2, Me.cTalla, Me.cPendServ, Me.cFacturado, Me.cVenta, Me.cPrecio2, Me.cImporte2})
        Me.TreeGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.TreeGrid.ImageList = Nothing
        Me.TreeGrid.Location = New System.Drawing.Point(0, 333)
        Me.TreeGrid.Name = "TreeGrid"
        Me.TreeGrid.RowHeadersVisible = False
        Me.TreeGrid.Size = New System.Drawing.Size(1029, 340)
        Me.TreeGrid.TabIndex = 308
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = ">"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 45
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 220
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn4.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 110
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn5.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 110
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn6.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Cant. Recibida"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.ToolTipText = "Cantidad Recibida"
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn7.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn7.HeaderText = "Cant. Pend. Recib."
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.ToolTipText = "Cantidad Pendiente de Recibir"
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn8.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn8.HeaderText = "Cant. Albaranes"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.ToolTipText = "Cantidad Vendida en Albaranes"
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn9.HeaderText = "Cant. Facturas"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.ToolTipText = "Cantidad Facturada"
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn10.HeaderText = "Cant. Pend. Serv."
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.ToolTipText = "Cantidad Pendiente de Servir"
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn11.HeaderText = "Stock Actual"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.ToolTipText = "Stock Actual en Almacenes"
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn12.HeaderText = "Stock Potencial"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.ToolTipText = "Stock Potencial (Stock Actual + Stock Pendiente de Recibir)"
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn13.HeaderText = "Precio"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.ToolTipText = "Precio"
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn14.HeaderText = "Importe"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.ToolTipText = "Importe"
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(298, 278)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 15)
        Me.Label5.TabIndex = 327
        Me.Label5.Text = "Facturado:"
        '
        'cbFacturado
        '
        Me.cbFacturado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFacturado.FormattingEnabled = True
        Me.cbFacturado.Items.AddRange(New Object() {"Alb. por Facturar + Facturas", "Solo Facturas"})
        Me.cbFacturado.Location = New System.Drawing.Point(369, 275)
        Me.cbFacturado.Name = "cbFacturado"
        Me.cbFacturado.Size = New System.Drawing.Size(220, 21)
        Me.cbFacturado.TabIndex = 326
        '
        'cNombreArticulo2
        '
        Me.cNombreArticulo2.DefaultNodeImage = Nothing
        Me.cNombreArticulo2.HeaderText = "Articulo"
        Me.cNombreArticulo2.Name = "cNombreArticulo2"
        Me.cNombreArticulo2.ReadOnly = True
        Me.cNombreArticulo2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cNombreArticulo2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNombreArticulo2.Width = 230
        '
        'cReferencia2
        '
        Me.cReferencia2.HeaderText = "Referencia"
        Me.cReferencia2.Name = "cReferencia2"
        Me.cReferencia2.ReadOnly = True
        Me.cReferencia2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cColor2
        '
        Me.cColor2.HeaderText = "Color"
        Me.cColor2.Name = "cColor2"
        Me.cColor2.ReadOnly = True
        Me.cColor2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cTalla
        '
        Me.cTalla.HeaderText = "Talla"
        Me.cTalla.Name = "cTalla"
        Me.cTalla.ReadOnly = True
        Me.cTalla.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cPendServ
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPendServ.DefaultCellStyle = DataGridViewCellStyle2
        Me.cPendServ.HeaderText = "Pend. Serv."
        Me.cPendServ.Name = "cPendServ"
        Me.cPendServ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cPendServ.ToolTipText = "Cantidad de los pedidos pendientes de servir"
        '
        'cFacturado
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cFacturado.DefaultCellStyle = DataGridViewCellStyle3
        Me.cFacturado.HeaderText = "Facturado"
        Me.cFacturado.Name = "cFacturado"
        Me.cFacturado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cFacturado.ToolTipText = "Cantidad facturada más la de los albaranes pendientes de facturar"
        '
        'cVenta
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cVenta.DefaultCellStyle = DataGridViewCellStyle4
        Me.cVenta.HeaderText = "Venta"
        Me.cVenta.Name = "cVenta"
        Me.cVenta.ReadOnly = True
        Me.cVenta.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cVenta.ToolTipText = "Cantidad total de venta, la facturada mas la pendiente de servir"
        '
        'cPrecio2
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecio2.DefaultCellStyle = DataGridViewCellStyle5
        Me.cPrecio2.HeaderText = "Precio"
        Me.cPrecio2.Name = "cPrecio2"
        Me.cPrecio2.ReadOnly = True
        Me.cPrecio2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cPrecio2.Width = 80
        '
        'cImporte2
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImporte2.DefaultCellStyle = DataGridViewCellStyle6
        Me.cImporte2.HeaderText = "Importe"
        Me.cImporte2.Name = "cImporte2"
        Me.cImporte2.ReadOnly = True
        Me.cImporte2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmListadoArtPendServiryFactVentas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1029, 730)
        Me.ControlBox = False
        Me.Controls.Add(Me.TreeGrid)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "frmListadoArtPendServiryFactVentas"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Articulos Pendientes de Servir y Facturados Ventas"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PanelSeries.ResumeLayout(False)
        Me.PanelFamilia.ResumeLayout(False)
        Me.PanelFamilia.PerformLayout()
        Me.PanelSubfamilia.ResumeLayout(False)
        Me.PanelFecha.ResumeLayout(False)
        Me.pCliente.ResumeLayout(False)
        Me.PanelCategoria.ResumeLayout(False)
        Me.PanelArticulo.ResumeLayout(False)
        Me.PanelArticulo.PerformLayout()
        Me.PanelMarca.ResumeLayout(False)
        Me.PanelCalidad.ResumeLayout(False)
        Me.PanelTemporada.ResumeLayout(False)
        CType(Me.TreeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
