Partial Class frmListadoStockComercial
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim dgvccs142 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs107 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs138 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs135 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs136 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs134 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs137 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs139 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs140 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs141 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvccs143 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListadoStockComercial))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbTotalStockAlbaranado = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lbTotalStockPreparacion = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lbTotalStockActual = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbTotalVenta = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbTotalImp = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbTotalStockPotencial = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbTotalStockPendienteServir = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbTotalStockFacturado = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbTotalRecibida = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbTotalStockDisponible = New System.Windows.Forms.Label()
        Me.lbStockDisponible = New System.Windows.Forms.Label()
        Me.lbTotalCompra = New System.Windows.Forms.Label()
        Me.lbTotalPendienteRecibir = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PanelProduccion = New System.Windows.Forms.Panel()
        Me.lbPendienteProducir = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lbProduccion = New System.Windows.Forms.Label()
        Me.lbProducido = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chPendientesRecibir = New System.Windows.Forms.CheckBox()
        Me.chPendientesServir = New System.Windows.Forms.CheckBox()
        Me.PanelFamilia = New System.Windows.Forms.Panel()
        Me.ckSubfamilia = New System.Windows.Forms.CheckBox()
        Me.lbRefFamilia = New System.Windows.Forms.Label()
        Me.lbFamilia = New System.Windows.Forms.Label()
        Me.btnBuscarFamilia = New System.Windows.Forms.Button()
        Me.PanelSubfamilia = New System.Windows.Forms.Panel()
        Me.lbRefSubfamilia = New System.Windows.Forms.Label()
        Me.lbSubfamilia = New System.Windows.Forms.Label()
        Me.btnBuscarSubfamilia = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbAgrupacion = New System.Windows.Forms.ComboBox()
        Me.pValorado = New System.Windows.Forms.Panel()
        Me.cbTipoCoste = New System.Windows.Forms.ComboBox()
        Me.pCompras = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtNumFacturas = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.chValorado = New System.Windows.Forms.CheckBox()
        Me.ckArticulosStock = New System.Windows.Forms.CheckBox()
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
        Me.btnBuscarArticulo = New System.Windows.Forms.Button()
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
        Me.cNombreArticulo2 = New AdvancedDataGridView.TreeGridColumn()
        Me.cReferencia2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColor2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTalla = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPendienteProducir = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cProducido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cProduccion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cStockPendienteRecibir = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cStockRecibido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cStockCompra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cStockPendienteServir = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cStockAlbaranado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cStockFacturado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cVenta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cStockActual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cStockPreparacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cStockDisponible = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cStockPotencial2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPrecio2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImporte2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.chPendienteProducir = New System.Windows.Forms.CheckBox()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelProduccion.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanelFamilia.SuspendLayout()
        Me.PanelSubfamilia.SuspendLayout()
        Me.pValorado.SuspendLayout()
        Me.pCompras.SuspendLayout()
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
        Me.ToolStrip1.Size = New System.Drawing.Size(1654, 25)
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
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Location = New System.Drawing.Point(0, 657)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1654, 81)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Totales"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.PanelProduccion)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1648, 61)
        Me.Panel1.TabIndex = 24
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lbTotalStockAlbaranado)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.lbTotalStockPreparacion)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.lbTotalStockActual)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.lbTotalVenta)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.lbTotalImp)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.lbTotalStockPotencial)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.lbTotalStockPendienteServir)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.lbTotalStockFacturado)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.lbTotalRecibida)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.lbTotalStockDisponible)
        Me.Panel2.Controls.Add(Me.lbStockDisponible)
        Me.Panel2.Controls.Add(Me.lbTotalCompra)
        Me.Panel2.Controls.Add(Me.lbTotalPendienteRecibir)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(381, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1482, 44)
        Me.Panel2.TabIndex = 30
        '
        'lbTotalStockAlbaranado
        '
        Me.lbTotalStockAlbaranado.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lbTotalStockAlbaranado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalStockAlbaranado.Location = New System.Drawing.Point(506, 17)
        Me.lbTotalStockAlbaranado.Name = "lbTotalStockAlbaranado"
        Me.lbTotalStockAlbaranado.Size = New System.Drawing.Size(103, 19)
        Me.lbTotalStockAlbaranado.TabIndex = 29
        Me.lbTotalStockAlbaranado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(503, 4)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(113, 13)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Stock Albaranado:"
        '
        'lbTotalStockPreparacion
        '
        Me.lbTotalStockPreparacion.BackColor = System.Drawing.Color.Lavender
        Me.lbTotalStockPreparacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalStockPreparacion.Location = New System.Drawing.Point(996, 17)
        Me.lbTotalStockPreparacion.Name = "lbTotalStockPreparacion"
        Me.lbTotalStockPreparacion.Size = New System.Drawing.Size(103, 19)
        Me.lbTotalStockPreparacion.TabIndex = 27
        Me.lbTotalStockPreparacion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(993, 4)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(116, 13)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Stock Preparación:"
        '
        'lbTotalStockActual
        '
        Me.lbTotalStockActual.BackColor = System.Drawing.Color.Lavender
        Me.lbTotalStockActual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalStockActual.Location = New System.Drawing.Point(872, 17)
        Me.lbTotalStockActual.Name = "lbTotalStockActual"
        Me.lbTotalStockActual.Size = New System.Drawing.Size(103, 19)
        Me.lbTotalStockActual.TabIndex = 25
        Me.lbTotalStockActual.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(869, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(83, 13)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Stock Actual:"
        '
        'lbTotalVenta
        '
        Me.lbTotalVenta.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lbTotalVenta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalVenta.Location = New System.Drawing.Point(748, 17)
        Me.lbTotalVenta.Name = "lbTotalVenta"
        Me.lbTotalVenta.Size = New System.Drawing.Size(103, 19)
        Me.lbTotalVenta.TabIndex = 23
        Me.lbTotalVenta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(745, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Venta:"
        '
        'lbTotalImp
        '
        Me.lbTotalImp.BackColor = System.Drawing.Color.MistyRose
        Me.lbTotalImp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalImp.Location = New System.Drawing.Point(1366, 17)
        Me.lbTotalImp.Name = "lbTotalImp"
        Me.lbTotalImp.Size = New System.Drawing.Size(103, 19)
        Me.lbTotalImp.TabIndex = 21
        Me.lbTotalImp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(1363, 4)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(90, 13)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "Total Importe:"
        '
        'lbTotalStockPotencial
        '
        Me.lbTotalStockPotencial.BackColor = System.Drawing.Color.Lavender
        Me.lbTotalStockPotencial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalStockPotencial.Location = New System.Drawing.Point(1242, 17)
        Me.lbTotalStockPotencial.Name = "lbTotalStockPotencial"
        Me.lbTotalStockPotencial.Size = New System.Drawing.Size(103, 19)
        Me.lbTotalStockPotencial.TabIndex = 19
        Me.lbTotalStockPotencial.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(1239, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(99, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Stock Potencial:"
        '
        'lbTotalStockPendienteServir
        '
        Me.lbTotalStockPendienteServir.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lbTotalStockPendienteServir.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalStockPendienteServir.Location = New System.Drawing.Point(382, 17)
        Me.lbTotalStockPendienteServir.Name = "lbTotalStockPendienteServir"
        Me.lbTotalStockPendienteServir.Size = New System.Drawing.Size(103, 19)
        Me.lbTotalStockPendienteServir.TabIndex = 17
        Me.lbTotalStockPendienteServir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(379, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(119, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Stock Pend. Servir:"
        '
        'lbTotalStockFacturado
        '
        Me.lbTotalStockFacturado.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lbTotalStockFacturado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalStockFacturado.Location = New System.Drawing.Point(629, 17)
        Me.lbTotalStockFacturado.Name = "lbTotalStockFacturado"
        Me.lbTotalStockFacturado.Size = New System.Drawing.Size(103, 19)
        Me.lbTotalStockFacturado.TabIndex = 15
        Me.lbTotalStockFacturado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(626, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Stock Facturado:"
        '
        'lbTotalRecibida
        '
        Me.lbTotalRecibida.BackColor = System.Drawing.Color.PeachPuff
        Me.lbTotalRecibida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalRecibida.Location = New System.Drawing.Point(129, 17)
        Me.lbTotalRecibida.Name = "lbTotalRecibida"
        Me.lbTotalRecibida.Size = New System.Drawing.Size(103, 19)
        Me.lbTotalRecibida.TabIndex = 13
        Me.lbTotalRecibida.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(125, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Recibida:"
        '
        'lbTotalStockDisponible
        '
        Me.lbTotalStockDisponible.BackColor = System.Drawing.Color.Lavender
        Me.lbTotalStockDisponible.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalStockDisponible.Location = New System.Drawing.Point(1118, 17)
        Me.lbTotalStockDisponible.Name = "lbTotalStockDisponible"
        Me.lbTotalStockDisponible.Size = New System.Drawing.Size(103, 19)
        Me.lbTotalStockDisponible.TabIndex = 11
        Me.lbTotalStockDisponible.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbStockDisponible
        '
        Me.lbStockDisponible.AutoSize = True
        Me.lbStockDisponible.Location = New System.Drawing.Point(1115, 4)
        Me.lbStockDisponible.Name = "lbStockDisponible"
        Me.lbStockDisponible.Size = New System.Drawing.Size(101, 13)
        Me.lbStockDisponible.TabIndex = 10
        Me.lbStockDisponible.Text = "Stock Diponible:"
        '
        'lbTotalCompra
        '
        Me.lbTotalCompra.BackColor = System.Drawing.Color.PeachPuff
        Me.lbTotalCompra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalCompra.Location = New System.Drawing.Point(252, 17)
        Me.lbTotalCompra.Name = "lbTotalCompra"
        Me.lbTotalCompra.Size = New System.Drawing.Size(103, 19)
        Me.lbTotalCompra.TabIndex = 9
        Me.lbTotalCompra.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalPendienteRecibir
        '
        Me.lbTotalPendienteRecibir.BackColor = System.Drawing.Color.PeachPuff
        Me.lbTotalPendienteRecibir.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalPendienteRecibir.Location = New System.Drawing.Point(5, 17)
        Me.lbTotalPendienteRecibir.Name = "lbTotalPendienteRecibir"
        Me.lbTotalPendienteRecibir.Size = New System.Drawing.Size(103, 19)
        Me.lbTotalPendienteRecibir.TabIndex = 8
        Me.lbTotalPendienteRecibir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(249, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Compra:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(1, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(111, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Pendiente Recibir:"
        '
        'PanelProduccion
        '
        Me.PanelProduccion.Controls.Add(Me.lbPendienteProducir)
        Me.PanelProduccion.Controls.Add(Me.Label16)
        Me.PanelProduccion.Controls.Add(Me.lbProduccion)
        Me.PanelProduccion.Controls.Add(Me.lbProducido)
        Me.PanelProduccion.Controls.Add(Me.Label19)
        Me.PanelProduccion.Controls.Add(Me.Label20)
        Me.PanelProduccion.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelProduccion.Location = New System.Drawing.Point(0, 0)
        Me.PanelProduccion.Name = "PanelProduccion"
        Me.PanelProduccion.Size = New System.Drawing.Size(381, 44)
        Me.PanelProduccion.TabIndex = 31
        '
        'lbPendienteProducir
        '
        Me.lbPendienteProducir.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbPendienteProducir.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbPendienteProducir.Location = New System.Drawing.Point(9, 17)
        Me.lbPendienteProducir.Name = "lbPendienteProducir"
        Me.lbPendienteProducir.Size = New System.Drawing.Size(103, 19)
        Me.lbPendienteProducir.TabIndex = 19
        Me.lbPendienteProducir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(5, 4)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(119, 13)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "Pendiente Producir:"
        '
        'lbProduccion
        '
        Me.lbProduccion.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbProduccion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbProduccion.Location = New System.Drawing.Point(257, 17)
        Me.lbProduccion.Name = "lbProduccion"
        Me.lbProduccion.Size = New System.Drawing.Size(103, 19)
        Me.lbProduccion.TabIndex = 17
        Me.lbProduccion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbProducido
        '
        Me.lbProducido.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbProducido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbProducido.Location = New System.Drawing.Point(133, 17)
        Me.lbProducido.Name = "lbProducido"
        Me.lbProducido.Size = New System.Drawing.Size(103, 19)
        Me.lbProducido.TabIndex = 16
        Me.lbProducido.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(254, 4)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(74, 13)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "Producción:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(129, 4)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(68, 13)
        Me.Label20.TabIndex = 14
        Me.Label20.Text = "Producido:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chPendienteProducir)
        Me.GroupBox1.Controls.Add(Me.chPendientesRecibir)
        Me.GroupBox1.Controls.Add(Me.chPendientesServir)
        Me.GroupBox1.Controls.Add(Me.PanelFamilia)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cbAgrupacion)
        Me.GroupBox1.Controls.Add(Me.pValorado)
        Me.GroupBox1.Controls.Add(Me.chValorado)
        Me.GroupBox1.Controls.Add(Me.ckArticulosStock)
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
        Me.GroupBox1.Size = New System.Drawing.Size(1654, 296)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filtro"
        '
        'chPendientesRecibir
        '
        Me.chPendientesRecibir.AutoSize = True
        Me.chPendientesRecibir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chPendientesRecibir.Location = New System.Drawing.Point(9, 273)
        Me.chPendientesRecibir.Name = "chPendientesRecibir"
        Me.chPendientesRecibir.Size = New System.Drawing.Size(354, 17)
        Me.chPendientesRecibir.TabIndex = 312
        Me.chPendientesRecibir.Text = "Mostrar Sólo Articulos Con Cantidad Pendiente de Recibir"
        '
        'chPendientesServir
        '
        Me.chPendientesServir.AutoSize = True
        Me.chPendientesServir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chPendientesServir.Location = New System.Drawing.Point(9, 250)
        Me.chPendientesServir.Name = "chPendientesServir"
        Me.chPendientesServir.Size = New System.Drawing.Size(350, 17)
        Me.chPendientesServir.TabIndex = 311
        Me.chPendientesServir.Text = "Mostrar Sólo Articulos Con Cantidad Pendiente de Servir"
        '
        'PanelFamilia
        '
        Me.PanelFamilia.Controls.Add(Me.ckSubfamilia)
        Me.PanelFamilia.Controls.Add(Me.lbRefFamilia)
        Me.PanelFamilia.Controls.Add(Me.lbFamilia)
        Me.PanelFamilia.Controls.Add(Me.btnBuscarFamilia)
        Me.PanelFamilia.Controls.Add(Me.PanelSubfamilia)
        Me.PanelFamilia.Location = New System.Drawing.Point(81, 41)
        Me.PanelFamilia.Name = "PanelFamilia"
        Me.PanelFamilia.Size = New System.Drawing.Size(897, 48)
        Me.PanelFamilia.TabIndex = 310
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(503, 270)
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
        Me.cbAgrupacion.Location = New System.Drawing.Point(593, 269)
        Me.cbAgrupacion.Name = "cbAgrupacion"
        Me.cbAgrupacion.Size = New System.Drawing.Size(200, 21)
        Me.cbAgrupacion.TabIndex = 308
        '
        'pValorado
        '
        Me.pValorado.Controls.Add(Me.cbTipoCoste)
        Me.pValorado.Controls.Add(Me.pCompras)
        Me.pValorado.Location = New System.Drawing.Point(126, 194)
        Me.pValorado.Name = "pValorado"
        Me.pValorado.Size = New System.Drawing.Size(430, 28)
        Me.pValorado.TabIndex = 307
        Me.pValorado.Visible = False
        '
        'cbTipoCoste
        '
        Me.cbTipoCoste.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoCoste.FormattingEnabled = True
        Me.cbTipoCoste.Items.AddRange(New Object() {"Precio Medio Ponderado", "Último Precio", "Precio Medio Ultimas X Compras"})
        Me.cbTipoCoste.Location = New System.Drawing.Point(3, 4)
        Me.cbTipoCoste.Name = "cbTipoCoste"
        Me.cbTipoCoste.Size = New System.Drawing.Size(200, 21)
        Me.cbTipoCoste.TabIndex = 304
        '
        'pCompras
        '
        Me.pCompras.Controls.Add(Me.Label5)
        Me.pCompras.Controls.Add(Me.txtNumFacturas)
        Me.pCompras.Controls.Add(Me.Label11)
        Me.pCompras.Location = New System.Drawing.Point(231, 1)
        Me.pCompras.Name = "pCompras"
        Me.pCompras.Size = New System.Drawing.Size(194, 27)
        Me.pCompras.TabIndex = 305
        Me.pCompras.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(134, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 15)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "compras"
        '
        'txtNumFacturas
        '
        Me.txtNumFacturas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumFacturas.Location = New System.Drawing.Point(65, 3)
        Me.txtNumFacturas.MaxLength = 50
        Me.txtNumFacturas.Name = "txtNumFacturas"
        Me.txtNumFacturas.Size = New System.Drawing.Size(63, 21)
        Me.txtNumFacturas.TabIndex = 1
        Me.txtNumFacturas.Text = "10"
        Me.txtNumFacturas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(10, 6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 15)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Últimas"
        '
        'chValorado
        '
        Me.chValorado.AutoSize = True
        Me.chValorado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chValorado.Location = New System.Drawing.Point(9, 200)
        Me.chValorado.Name = "chValorado"
        Me.chValorado.Size = New System.Drawing.Size(77, 17)
        Me.chValorado.TabIndex = 306
        Me.chValorado.Text = "Valorado"
        '
        'ckArticulosStock
        '
        Me.ckArticulosStock.AutoSize = True
        Me.ckArticulosStock.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckArticulosStock.Location = New System.Drawing.Point(9, 226)
        Me.ckArticulosStock.Name = "ckArticulosStock"
        Me.ckArticulosStock.Size = New System.Drawing.Size(214, 17)
        Me.ckArticulosStock.TabIndex = 292
        Me.ckArticulosStock.Text = "Mostrar Sólo Articulos Con Stock"
        '
        'ckTemporada
        '
        Me.ckTemporada.AutoSize = True
        Me.ckTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckTemporada.Location = New System.Drawing.Point(9, 147)
        Me.ckTemporada.Name = "ckTemporada"
        Me.ckTemporada.Size = New System.Drawing.Size(91, 17)
        Me.ckTemporada.TabIndex = 4
        Me.ckTemporada.Text = "Temporada"
        '
        'ckCalidad
        '
        Me.ckCalidad.AutoSize = True
        Me.ckCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckCalidad.Location = New System.Drawing.Point(9, 122)
        Me.ckCalidad.Name = "ckCalidad"
        Me.ckCalidad.Size = New System.Drawing.Size(69, 17)
        Me.ckCalidad.TabIndex = 3
        Me.ckCalidad.Text = "Calidad"
        '
        'ckMarca
        '
        Me.ckMarca.AutoSize = True
        Me.ckMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckMarca.Location = New System.Drawing.Point(9, 96)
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
        Me.PanelArticulo.Controls.Add(Me.btnBuscarArticulo)
        Me.PanelArticulo.Controls.Add(Me.txtRefArticulo)
        Me.PanelArticulo.Controls.Add(Me.lbNomArticulo)
        Me.PanelArticulo.Location = New System.Drawing.Point(126, 166)
        Me.PanelArticulo.Name = "PanelArticulo"
        Me.PanelArticulo.Size = New System.Drawing.Size(852, 26)
        Me.PanelArticulo.TabIndex = 6
        Me.PanelArticulo.Visible = False
        '
        'btnBuscarArticulo
        '
        Me.btnBuscarArticulo.Image = CType(resources.GetObject("btnBuscarArticulo.Image"), System.Drawing.Image)
        Me.btnBuscarArticulo.Location = New System.Drawing.Point(804, 1)
        Me.btnBuscarArticulo.Name = "btnBuscarArticulo"
        Me.btnBuscarArticulo.Size = New System.Drawing.Size(36, 24)
        Me.btnBuscarArticulo.TabIndex = 134
        Me.btnBuscarArticulo.TabStop = False
        '
        'txtRefArticulo
        '
        Me.txtRefArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefArticulo.Location = New System.Drawing.Point(3, 4)
        Me.txtRefArticulo.MaxLength = 50
        Me.txtRefArticulo.Name = "txtRefArticulo"
        Me.txtRefArticulo.Size = New System.Drawing.Size(145, 21)
        Me.txtRefArticulo.TabIndex = 0
        Me.txtRefArticulo.Visible = False
        '
        'lbNomArticulo
        '
        Me.lbNomArticulo.BackColor = System.Drawing.SystemColors.Info
        Me.lbNomArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNomArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNomArticulo.Location = New System.Drawing.Point(3, 4)
        Me.lbNomArticulo.Name = "lbNomArticulo"
        Me.lbNomArticulo.Size = New System.Drawing.Size(791, 21)
        Me.lbNomArticulo.TabIndex = 135
        Me.lbNomArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ckArticulo
        '
        Me.ckArticulo.AutoSize = True
        Me.ckArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckArticulo.Location = New System.Drawing.Point(9, 174)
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
        Me.btnFiltrar.Location = New System.Drawing.Point(799, 250)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(167, 38)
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
        Me.PanelMarca.Location = New System.Drawing.Point(126, 92)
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
        Me.PanelCalidad.Location = New System.Drawing.Point(126, 118)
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
        Me.PanelTemporada.Location = New System.Drawing.Point(126, 144)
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
        Me.TreeGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNombreArticulo2, Me.cReferencia2, Me.cColor2, Me.cTalla, Me.cPendienteProducir, Me.cProducido, Me.cProduccion, Me.cStockPendienteRecibir, Me.cStockRecibido, Me.cStockCompra, Me.cStockPendienteServir, Me.cStockAlbaranado, Me.cStockFacturado, Me.cVenta, Me.cStockActual, Me.cStockPreparacion, Me.cStockDisponible, Me.cStockPotencial2, Me.cPrecio2, Me.cImporte2})
        Me.TreeGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.TreeGrid.ImageList = Nothing
        Me.TreeGrid.Location = New System.Drawing.Point(0, 321)
        Me.TreeGrid.Name = "TreeGrid"
        Me.TreeGrid.RowHeadersVisible = False
        Me.TreeGrid.Size = New System.Drawing.Size(1654, 336)
        Me.TreeGrid.TabIndex = 308
        '
        'cNombreArticulo2
        '
        dgvccs142.BackColor = System.Drawing.Color.LemonChiffon
        Me.cNombreArticulo2.DefaultCellStyle = dgvccs142
        Me.cNombreArticulo2.DefaultNodeImage = Nothing
        Me.cNombreArticulo2.HeaderText = "Articulo"
        Me.cNombreArticulo2.Name = "cNombreArticulo2"
        Me.cNombreArticulo2.ReadOnly = True
        Me.cNombreArticulo2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cNombreArticulo2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNombreArticulo2.Width = 200
        '
        'cReferencia2
        '
        dgvccs14.BackColor = System.Drawing.Color.LemonChiffon
        Me.cReferencia2.DefaultCellStyle = dgvccs14
        Me.cReferencia2.HeaderText = "Referencia"
        Me.cReferencia2.Name = "cReferencia2"
        Me.cReferencia2.ReadOnly = True
        Me.cReferencia2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cColor2
        '
        dgvccs107.BackColor = System.Drawing.Color.LemonChiffon
        Me.cColor2.DefaultCellStyle = dgvccs107
        Me.cColor2.HeaderText = "Color"
        Me.cColor2.Name = "cColor2"
        Me.cColor2.ReadOnly = True
        Me.cColor2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cTalla
        '
        dgvccs15.BackColor = System.Drawing.Color.LemonChiffon
        Me.cTalla.DefaultCellStyle = dgvccs15
        Me.cTalla.HeaderText = "Talla"
        Me.cTalla.Name = "cTalla"
        Me.cTalla.ReadOnly = True
        Me.cTalla.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cPendienteProducir
        '
        dgvccs16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        dgvccs16.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cPendienteProducir.DefaultCellStyle = dgvccs16
        Me.cPendienteProducir.HeaderText = "Pend. Producir"
        Me.cPendienteProducir.Name = "cPendienteProducir"
        Me.cPendienteProducir.ReadOnly = True
        Me.cPendienteProducir.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cProducido
        '
        dgvccs17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        dgvccs17.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cProducido.DefaultCellStyle = dgvccs17
        Me.cProducido.HeaderText = "Producido"
        Me.cProducido.Name = "cProducido"
        Me.cProducido.ReadOnly = True
        Me.cProducido.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cProduccion
        '
        dgvccs18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        dgvccs18.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cProduccion.DefaultCellStyle = dgvccs18
        Me.cProduccion.HeaderText = "Produccion (Pendiente + Producido)"
        Me.cProduccion.Name = "cProduccion"
        Me.cProduccion.ReadOnly = True
        Me.cProduccion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cStockPendienteRecibir
        '
        dgvccs19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        dgvccs19.BackColor = System.Drawing.Color.PeachPuff
        Me.cStockPendienteRecibir.DefaultCellStyle = dgvccs19
        Me.cStockPendienteRecibir.HeaderText = "Pend. Recibir"
        Me.cStockPendienteRecibir.Name = "cStockPendienteRecibir"
        Me.cStockPendienteRecibir.ReadOnly = True
        Me.cStockPendienteRecibir.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cStockRecibido
        '
        dgvccs20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        dgvccs20.BackColor = System.Drawing.Color.PeachPuff
        Me.cStockRecibido.DefaultCellStyle = dgvccs20
        Me.cStockRecibido.HeaderText = "Recibida"
        Me.cStockRecibido.Name = "cStockRecibido"
        Me.cStockRecibido.ReadOnly = True
        Me.cStockRecibido.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cStockCompra
        '
        dgvccs2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        dgvccs2.BackColor = System.Drawing.Color.PeachPuff
        Me.cStockCompra.DefaultCellStyle = dgvccs2
        Me.cStockCompra.HeaderText = "Compra"
        Me.cStockCompra.Name = "cStockCompra"
        Me.cStockCompra.ReadOnly = True
        Me.cStockCompra.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cStockPendienteServir
        '
        dgvccs3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        dgvccs3.BackColor = System.Drawing.Color.PaleTurquoise
        Me.cStockPendienteServir.DefaultCellStyle = dgvccs3
        Me.cStockPendienteServir.HeaderText = "Stock Pend. Servir"
        Me.cStockPendienteServir.Name = "cStockPendienteServir"
        Me.cStockPendienteServir.ReadOnly = True
        Me.cStockPendienteServir.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cStockPendienteServir.ToolTipText = "Stock correspondiente a los pedidos pendientes de servir"
        '
        'cStockAlbaranado
        '
        dgvccs4.BackColor = System.Drawing.Color.PaleTurquoise
        Me.cStockAlbaranado.DefaultCellStyle = dgvccs4
        Me.cStockAlbaranado.HeaderText = "Stock Albaranado Pend. Facturar"
        Me.cStockAlbaranado.Name = "cStockAlbaranado"
        Me.cStockAlbaranado.ReadOnly = True
        Me.cStockAlbaranado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cStockFacturado
        '
        dgvccs5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        dgvccs5.BackColor = System.Drawing.Color.PaleTurquoise
        Me.cStockFacturado.DefaultCellStyle = dgvccs5
        Me.cStockFacturado.HeaderText = "Stock Facturado"
        Me.cStockFacturado.Name = "cStockFacturado"
        Me.cStockFacturado.ReadOnly = True
        Me.cStockFacturado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cStockFacturado.ToolTipText = "Stock correspondiente a las facturas mas los albaranes pendientes de facturar"
        '
        'cVenta
        '
        dgvccs6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        dgvccs6.BackColor = System.Drawing.Color.PaleTurquoise
        Me.cVenta.DefaultCellStyle = dgvccs6
        Me.cVenta.HeaderText = "Venta"
        Me.cVenta.Name = "cVenta"
        Me.cVenta.ReadOnly = True
        Me.cVenta.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cVenta.ToolTipText = "Stock total de venta, el pendiente de recibir más el facturado"
        '
        'cStockActual
        '
        dgvccs7.BackColor = System.Drawing.Color.Lavender
        Me.cStockActual.DefaultCellStyle = dgvccs7
        Me.cStockActual.HeaderText = "Stock Actual"
        Me.cStockActual.Name = "cStockActual"
        Me.cStockActual.ReadOnly = True
        Me.cStockActual.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cStockPreparacion
        '
        dgvccs8.BackColor = System.Drawing.Color.Lavender
        Me.cStockPreparacion.DefaultCellStyle = dgvccs8
        Me.cStockPreparacion.HeaderText = "Stock Preparación"
        Me.cStockPreparacion.Name = "cStockPreparacion"
        Me.cStockPreparacion.ReadOnly = True
        Me.cStockPreparacion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cStockDisponible
        '
        dgvccs9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        dgvccs9.BackColor = System.Drawing.Color.Lavender
        Me.cStockDisponible.DefaultCellStyle = dgvccs9
        Me.cStockDisponible.HeaderText = "Stock Disponble (Actu - Prep)"
        Me.cStockDisponible.Name = "cStockDisponible"
        Me.cStockDisponible.ReadOnly = True
        Me.cStockDisponible.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cStockPotencial2
        '
        dgvccs10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        dgvccs10.BackColor = System.Drawing.Color.Lavender
        Me.cStockPotencial2.DefaultCellStyle = dgvccs10
        Me.cStockPotencial2.HeaderText = "Stock Potencial (St. Actual + Pend. Rec. Prod. - Pend. Servir)"
        Me.cStockPotencial2.Name = "cStockPotencial2"
        Me.cStockPotencial2.ReadOnly = True
        Me.cStockPotencial2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cStockPotencial2.Width = 120
        '
        'cPrecio2
        '
        dgvccs11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        dgvccs11.BackColor = System.Drawing.Color.MistyRose
        Me.cPrecio2.DefaultCellStyle = dgvccs11
        Me.cPrecio2.HeaderText = "Precio"
        Me.cPrecio2.Name = "cPrecio2"
        Me.cPrecio2.ReadOnly = True
        Me.cPrecio2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cPrecio2.Visible = False
        '
        'cImporte2
        '
        dgvccs12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        dgvccs12.BackColor = System.Drawing.Color.MistyRose
        Me.cImporte2.DefaultCellStyle = dgvccs12
        Me.cImporte2.HeaderText = "Importe"
        Me.cImporte2.Name = "cImporte2"
        Me.cImporte2.ReadOnly = True
        Me.cImporte2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cImporte2.Visible = False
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
        dgvccs13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = dgvccs13
        Me.DataGridViewTextBoxColumn4.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 110
        '
        'DataGridViewTextBoxColumn5
        '
        dgvccs138.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = dgvccs138
        Me.DataGridViewTextBoxColumn5.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 110
        '
        'DataGridViewTextBoxColumn6
        '
        dgvccs135.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = dgvccs135
        Me.DataGridViewTextBoxColumn6.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Cant. Recibida"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.ToolTipText = "Cantidad Recibida"
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        dgvccs136.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = dgvccs136
        Me.DataGridViewTextBoxColumn7.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn7.HeaderText = "Cant. Pend. Recib."
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.ToolTipText = "Cantidad Pendiente de Recibir"
        '
        'DataGridViewTextBoxColumn8
        '
        dgvccs134.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = dgvccs134
        Me.DataGridViewTextBoxColumn8.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn8.HeaderText = "Cant. Albaranes"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.ToolTipText = "Cantidad Vendida en Albaranes"
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        dgvccs137.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = dgvccs137
        Me.DataGridViewTextBoxColumn9.HeaderText = "Cant. Facturas"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.ToolTipText = "Cantidad Facturada"
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'DataGridViewTextBoxColumn10
        '
        dgvccs139.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = dgvccs139
        Me.DataGridViewTextBoxColumn10.HeaderText = "Cant. Pend. Serv."
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.ToolTipText = "Cantidad Pendiente de Servir"
        '
        'DataGridViewTextBoxColumn11
        '
        dgvccs140.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = dgvccs140
        Me.DataGridViewTextBoxColumn11.HeaderText = "Stock Actual"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.ToolTipText = "Stock Actual en Almacenes"
        '
        'DataGridViewTextBoxColumn12
        '
        dgvccs1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = dgvccs1
        Me.DataGridViewTextBoxColumn12.HeaderText = "Stock Potencial"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.ToolTipText = "Stock Potencial (Stock Actual + Stock Pendiente de Recibir)"
        '
        'DataGridViewTextBoxColumn13
        '
        dgvccs141.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = dgvccs141
        Me.DataGridViewTextBoxColumn13.HeaderText = "Precio"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.ToolTipText = "Precio"
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        dgvccs143.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = dgvccs143
        Me.DataGridViewTextBoxColumn14.HeaderText = "Importe"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.ToolTipText = "Importe"
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'chPendienteProducir
        '
        Me.chPendienteProducir.AutoSize = True
        Me.chPendienteProducir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chPendienteProducir.Location = New System.Drawing.Point(389, 228)
        Me.chPendienteProducir.Name = "chPendienteProducir"
        Me.chPendienteProducir.Size = New System.Drawing.Size(362, 17)
        Me.chPendienteProducir.TabIndex = 313
        Me.chPendienteProducir.Text = "Mostrar Sólo Articulos Con Cantidad Pendiente de Producir"
        '
        'frmListadoStockComercial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1654, 738)
        Me.ControlBox = False
        Me.Controls.Add(Me.TreeGrid)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "frmListadoStockComercial"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Listado de Stock Comercial"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanelProduccion.ResumeLayout(False)
        Me.PanelProduccion.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PanelFamilia.ResumeLayout(False)
        Me.PanelFamilia.PerformLayout()
        Me.PanelSubfamilia.ResumeLayout(False)
        Me.pValorado.ResumeLayout(False)
        Me.pCompras.ResumeLayout(False)
        Me.pCompras.PerformLayout()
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
