Partial Class frmListadoBeneficios
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListadoBeneficios))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TablaBeneficios = New System.Windows.Forms.DataGridView()
        Me.cNArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTalla = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPrecioV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImporteV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPrecioC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImporteC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cBeneficioEur = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cBeneficioPorc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbTotalCompras = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbBenefPorc = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbTotalBenef = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbTotalImp = New System.Windows.Forms.Label()
        Me.lbTotalCant = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.rbBeneficioPrecio = New System.Windows.Forms.RadioButton()
        Me.rbBeneficioCoste = New System.Windows.Forms.RadioButton()
        Me.chRepresentante = New System.Windows.Forms.CheckBox()
        Me.pRepresentante = New System.Windows.Forms.Panel()
        Me.lbNRepresentante = New System.Windows.Forms.Label()
        Me.btnBuscarRepresentante = New System.Windows.Forms.Button()
        Me.lbRepresentante = New System.Windows.Forms.Label()
        Me.pCompras = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtNumFacturas = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbTipoCoste = New System.Windows.Forms.ComboBox()
        Me.chCliente = New System.Windows.Forms.CheckBox()
        Me.pCliente = New System.Windows.Forms.Panel()
        Me.lbNCliente = New System.Windows.Forms.Label()
        Me.btnBuscaCliente = New System.Windows.Forms.Button()
        Me.lbCliente = New System.Windows.Forms.Label()
        Me.chTipoCliente = New System.Windows.Forms.CheckBox()
        Me.pTipoCliente = New System.Windows.Forms.Panel()
        Me.lbNtipoCliente = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lbTipoCliente = New System.Windows.Forms.Label()
        Me.chAgrupar = New System.Windows.Forms.CheckBox()
        Me.gbAgrupar = New System.Windows.Forms.GroupBox()
        Me.rbAgruparCategoria = New System.Windows.Forms.RadioButton()
        Me.rbAgruparSubfamilias = New System.Windows.Forms.RadioButton()
        Me.rbAgruparFamilias = New System.Windows.Forms.RadioButton()
        Me.chSubfamilia = New System.Windows.Forms.CheckBox()
        Me.PanelSubfamilia = New System.Windows.Forms.Panel()
        Me.lbRefSubfamilia = New System.Windows.Forms.Label()
        Me.lbSubfamilia = New System.Windows.Forms.Label()
        Me.btnBuscarSubfamila = New System.Windows.Forms.Button()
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
        Me.PanelFecha = New System.Windows.Forms.Panel()
        Me.dtDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtHasta = New System.Windows.Forms.DateTimePicker()
        Me.ckFechaLiquidación = New System.Windows.Forms.CheckBox()
        Me.btnFiltrar = New System.Windows.Forms.Button()
        Me.PanelMarca = New System.Windows.Forms.Panel()
        Me.lbRefMarca = New System.Windows.Forms.Label()
        Me.btnBuscarMarca = New System.Windows.Forms.Button()
        Me.lbMarca = New System.Windows.Forms.Label()
        Me.PanelFamilia = New System.Windows.Forms.Panel()
        Me.lbRefFamilia = New System.Windows.Forms.Label()
        Me.lbFamilia = New System.Windows.Forms.Label()
        Me.btnBuscarFamila = New System.Windows.Forms.Button()
        Me.PanelCalidad = New System.Windows.Forms.Panel()
        Me.lbRefCalidad = New System.Windows.Forms.Label()
        Me.btnBuscarCalidad = New System.Windows.Forms.Button()
        Me.lbCalidad = New System.Windows.Forms.Label()
        Me.PanelTemporada = New System.Windows.Forms.Panel()
        Me.lbRefTemporada = New System.Windows.Forms.Label()
        Me.btnBuscarTemporada = New System.Windows.Forms.Button()
        Me.lbTemporada = New System.Windows.Forms.Label()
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
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.TablaBeneficios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.pRepresentante.SuspendLayout()
        Me.pCompras.SuspendLayout()
        Me.pCliente.SuspendLayout()
        Me.pTipoCliente.SuspendLayout()
        Me.gbAgrupar.SuspendLayout()
        Me.PanelSubfamilia.SuspendLayout()
        Me.PanelCategoria.SuspendLayout()
        Me.PanelArticulo.SuspendLayout()
        Me.PanelFecha.SuspendLayout()
        Me.PanelMarca.SuspendLayout()
        Me.PanelFamilia.SuspendLayout()
        Me.PanelCalidad.SuspendLayout()
        Me.PanelTemporada.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnImprimir})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1282, 25)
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
        'btnImprimir
        '
        Me.btnImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimir.ToolTipText = "Imprimir"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 25)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1282, 716)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TablaBeneficios)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1274, 690)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Listado de Ventas de Articulos"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TablaBeneficios
        '
        Me.TablaBeneficios.AllowUserToAddRows = False
        Me.TablaBeneficios.AllowUserToDeleteRows = False
        Me.TablaBeneficios.AllowUserToResizeRows = False
        Me.TablaBeneficios.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.TablaBeneficios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.TablaBeneficios.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNArticulo, Me.cReferencia, Me.cArticulo, Me.cColor, Me.cTalla, Me.cCantidad, Me.cPrecioV, Me.cImporteV, Me.cPrecioC, Me.cImporteC, Me.cBeneficioEur, Me.cBeneficioPorc})
        Me.TablaBeneficios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaBeneficios.Location = New System.Drawing.Point(3, 317)
        Me.TablaBeneficios.Name = "TablaBeneficios"
        Me.TablaBeneficios.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.TablaBeneficios.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TablaBeneficios.Size = New System.Drawing.Size(1268, 318)
        Me.TablaBeneficios.TabIndex = 167
        '
        'cNArticulo
        '
        Me.cNArticulo.FillWeight = 60.0!
        Me.cNArticulo.HeaderText = ">"
        Me.cNArticulo.Name = "cNArticulo"
        Me.cNArticulo.ReadOnly = True
        Me.cNArticulo.Width = 50
        '
        'cReferencia
        '
        Me.cReferencia.FillWeight = 60.0!
        Me.cReferencia.HeaderText = "Referencia"
        Me.cReferencia.Name = "cReferencia"
        Me.cReferencia.ReadOnly = True
        Me.cReferencia.Width = 80
        '
        'cArticulo
        '
        Me.cArticulo.FillWeight = 60.0!
        Me.cArticulo.HeaderText = "Artículo"
        Me.cArticulo.Name = "cArticulo"
        Me.cArticulo.ReadOnly = True
        Me.cArticulo.Width = 270
        '
        'cColor
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.cColor.DefaultCellStyle = DataGridViewCellStyle1
        Me.cColor.FillWeight = 60.0!
        Me.cColor.HeaderText = "Color"
        Me.cColor.Name = "cColor"
        Me.cColor.ReadOnly = True
        '
        'cTalla
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cTalla.DefaultCellStyle = DataGridViewCellStyle2
        Me.cTalla.FillWeight = 60.0!
        Me.cTalla.HeaderText = "Talla"
        Me.cTalla.Name = "cTalla"
        Me.cTalla.ReadOnly = True
        '
        'cCantidad
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidad.DefaultCellStyle = DataGridViewCellStyle3
        Me.cCantidad.FillWeight = 60.0!
        Me.cCantidad.HeaderText = "Cantidad"
        Me.cCantidad.Name = "cCantidad"
        Me.cCantidad.ReadOnly = True
        Me.cCantidad.Width = 75
        '
        'cPrecioV
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecioV.DefaultCellStyle = DataGridViewCellStyle4
        Me.cPrecioV.HeaderText = "Precio V."
        Me.cPrecioV.Name = "cPrecioV"
        Me.cPrecioV.ReadOnly = True
        Me.cPrecioV.Width = 75
        '
        'cImporteV
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImporteV.DefaultCellStyle = DataGridViewCellStyle5
        Me.cImporteV.HeaderText = "Importe V."
        Me.cImporteV.Name = "cImporteV"
        Me.cImporteV.ReadOnly = True
        Me.cImporteV.Width = 85
        '
        'cPrecioC
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecioC.DefaultCellStyle = DataGridViewCellStyle6
        Me.cPrecioC.HeaderText = "Precio C."
        Me.cPrecioC.Name = "cPrecioC"
        Me.cPrecioC.ReadOnly = True
        Me.cPrecioC.Width = 75
        '
        'cImporteC
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImporteC.DefaultCellStyle = DataGridViewCellStyle7
        Me.cImporteC.HeaderText = "Importe C."
        Me.cImporteC.Name = "cImporteC"
        Me.cImporteC.ReadOnly = True
        Me.cImporteC.Width = 85
        '
        'cBeneficioEur
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cBeneficioEur.DefaultCellStyle = DataGridViewCellStyle8
        Me.cBeneficioEur.HeaderText = "Benef. €"
        Me.cBeneficioEur.Name = "cBeneficioEur"
        Me.cBeneficioEur.ReadOnly = True
        Me.cBeneficioEur.Width = 75
        '
        'cBeneficioPorc
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cBeneficioPorc.DefaultCellStyle = DataGridViewCellStyle9
        Me.cBeneficioPorc.HeaderText = "Benef. %"
        Me.cBeneficioPorc.Name = "cBeneficioPorc"
        Me.cBeneficioPorc.ReadOnly = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lbTotalCompras)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.lbBenefPorc)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.lbTotalBenef)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.lbTotalImp)
        Me.Panel1.Controls.Add(Me.lbTotalCant)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(3, 635)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1268, 52)
        Me.Panel1.TabIndex = 168
        '
        'lbTotalCompras
        '
        Me.lbTotalCompras.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalCompras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalCompras.Location = New System.Drawing.Point(486, 15)
        Me.lbTotalCompras.Name = "lbTotalCompras"
        Me.lbTotalCompras.Size = New System.Drawing.Size(97, 19)
        Me.lbTotalCompras.TabIndex = 9
        Me.lbTotalCompras.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(380, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(101, 13)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Total Imp. Compras:"
        '
        'lbBenefPorc
        '
        Me.lbBenefPorc.BackColor = System.Drawing.SystemColors.Info
        Me.lbBenefPorc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbBenefPorc.Location = New System.Drawing.Point(848, 15)
        Me.lbBenefPorc.Name = "lbBenefPorc"
        Me.lbBenefPorc.Size = New System.Drawing.Size(97, 19)
        Me.lbBenefPorc.TabIndex = 7
        Me.lbBenefPorc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(763, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 13)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Total Benef. %:"
        '
        'lbTotalBenef
        '
        Me.lbTotalBenef.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalBenef.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalBenef.Location = New System.Drawing.Point(658, 15)
        Me.lbTotalBenef.Name = "lbTotalBenef"
        Me.lbTotalBenef.Size = New System.Drawing.Size(97, 19)
        Me.lbTotalBenef.TabIndex = 5
        Me.lbTotalBenef.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(589, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Total Benef.:"
        '
        'lbTotalImp
        '
        Me.lbTotalImp.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalImp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalImp.Location = New System.Drawing.Point(277, 15)
        Me.lbTotalImp.Name = "lbTotalImp"
        Me.lbTotalImp.Size = New System.Drawing.Size(97, 19)
        Me.lbTotalImp.TabIndex = 3
        Me.lbTotalImp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalCant
        '
        Me.lbTotalCant.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalCant.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalCant.Location = New System.Drawing.Point(75, 15)
        Me.lbTotalCant.Name = "lbTotalCant"
        Me.lbTotalCant.Size = New System.Drawing.Size(88, 19)
        Me.lbTotalCant.TabIndex = 2
        Me.lbTotalCant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(178, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Total Imp. Ventas:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Total Cant.:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel21)
        Me.GroupBox1.Controls.Add(Me.chRepresentante)
        Me.GroupBox1.Controls.Add(Me.pRepresentante)
        Me.GroupBox1.Controls.Add(Me.pCompras)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cbTipoCoste)
        Me.GroupBox1.Controls.Add(Me.chCliente)
        Me.GroupBox1.Controls.Add(Me.pCliente)
        Me.GroupBox1.Controls.Add(Me.chTipoCliente)
        Me.GroupBox1.Controls.Add(Me.pTipoCliente)
        Me.GroupBox1.Controls.Add(Me.chAgrupar)
        Me.GroupBox1.Controls.Add(Me.gbAgrupar)
        Me.GroupBox1.Controls.Add(Me.chSubfamilia)
        Me.GroupBox1.Controls.Add(Me.PanelSubfamilia)
        Me.GroupBox1.Controls.Add(Me.ckTemporada)
        Me.GroupBox1.Controls.Add(Me.ckCalidad)
        Me.GroupBox1.Controls.Add(Me.ckMarca)
        Me.GroupBox1.Controls.Add(Me.ckFamilia)
        Me.GroupBox1.Controls.Add(Me.ckCategoria)
        Me.GroupBox1.Controls.Add(Me.PanelCategoria)
        Me.GroupBox1.Controls.Add(Me.PanelArticulo)
        Me.GroupBox1.Controls.Add(Me.ckArticulo)
        Me.GroupBox1.Controls.Add(Me.PanelFecha)
        Me.GroupBox1.Controls.Add(Me.ckFechaLiquidación)
        Me.GroupBox1.Controls.Add(Me.btnFiltrar)
        Me.GroupBox1.Controls.Add(Me.PanelMarca)
        Me.GroupBox1.Controls.Add(Me.PanelFamilia)
        Me.GroupBox1.Controls.Add(Me.PanelCalidad)
        Me.GroupBox1.Controls.Add(Me.PanelTemporada)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1268, 314)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filtro"
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.rbBeneficioPrecio)
        Me.Panel21.Controls.Add(Me.rbBeneficioCoste)
        Me.Panel21.Location = New System.Drawing.Point(768, 210)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(177, 43)
        Me.Panel21.TabIndex = 306
        '
        'rbBeneficioPrecio
        '
        Me.rbBeneficioPrecio.AutoSize = True
        Me.rbBeneficioPrecio.Checked = True
        Me.rbBeneficioPrecio.Location = New System.Drawing.Point(9, 7)
        Me.rbBeneficioPrecio.Name = "rbBeneficioPrecio"
        Me.rbBeneficioPrecio.Size = New System.Drawing.Size(165, 17)
        Me.rbBeneficioPrecio.TabIndex = 3
        Me.rbBeneficioPrecio.TabStop = True
        Me.rbBeneficioPrecio.Text = "Beneficio según Precio Venta"
        Me.rbBeneficioPrecio.UseVisualStyleBackColor = True
        '
        'rbBeneficioCoste
        '
        Me.rbBeneficioCoste.AutoSize = True
        Me.rbBeneficioCoste.Location = New System.Drawing.Point(9, 26)
        Me.rbBeneficioCoste.Name = "rbBeneficioCoste"
        Me.rbBeneficioCoste.Size = New System.Drawing.Size(131, 17)
        Me.rbBeneficioCoste.TabIndex = 4
        Me.rbBeneficioCoste.Text = "Beneficio según Coste"
        Me.rbBeneficioCoste.UseVisualStyleBackColor = True
        '
        'chRepresentante
        '
        Me.chRepresentante.AutoSize = True
        Me.chRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chRepresentante.Location = New System.Drawing.Point(7, 202)
        Me.chRepresentante.Name = "chRepresentante"
        Me.chRepresentante.Size = New System.Drawing.Size(109, 17)
        Me.chRepresentante.TabIndex = 7
        Me.chRepresentante.Text = "Representante"
        '
        'pRepresentante
        '
        Me.pRepresentante.Controls.Add(Me.lbNRepresentante)
        Me.pRepresentante.Controls.Add(Me.btnBuscarRepresentante)
        Me.pRepresentante.Controls.Add(Me.lbRepresentante)
        Me.pRepresentante.Location = New System.Drawing.Point(130, 200)
        Me.pRepresentante.Name = "pRepresentante"
        Me.pRepresentante.Size = New System.Drawing.Size(626, 23)
        Me.pRepresentante.TabIndex = 305
        Me.pRepresentante.Visible = False
        '
        'lbNRepresentante
        '
        Me.lbNRepresentante.BackColor = System.Drawing.SystemColors.Info
        Me.lbNRepresentante.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNRepresentante.Location = New System.Drawing.Point(0, 0)
        Me.lbNRepresentante.Name = "lbNRepresentante"
        Me.lbNRepresentante.Size = New System.Drawing.Size(102, 21)
        Me.lbNRepresentante.TabIndex = 280
        Me.lbNRepresentante.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarRepresentante
        '
        Me.btnBuscarRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarRepresentante.Image = CType(resources.GetObject("btnBuscarRepresentante.Image"), System.Drawing.Image)
        Me.btnBuscarRepresentante.Location = New System.Drawing.Point(591, 0)
        Me.btnBuscarRepresentante.Name = "btnBuscarRepresentante"
        Me.btnBuscarRepresentante.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarRepresentante.TabIndex = 268
        Me.btnBuscarRepresentante.TabStop = False
        '
        'lbRepresentante
        '
        Me.lbRepresentante.BackColor = System.Drawing.SystemColors.Info
        Me.lbRepresentante.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRepresentante.Location = New System.Drawing.Point(108, 0)
        Me.lbRepresentante.Name = "lbRepresentante"
        Me.lbRepresentante.Size = New System.Drawing.Size(476, 21)
        Me.lbRepresentante.TabIndex = 279
        Me.lbRepresentante.Text = "<NINGUNA>"
        Me.lbRepresentante.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pCompras
        '
        Me.pCompras.Controls.Add(Me.Label5)
        Me.pCompras.Controls.Add(Me.txtNumFacturas)
        Me.pCompras.Controls.Add(Me.Label3)
        Me.pCompras.Location = New System.Drawing.Point(768, 171)
        Me.pCompras.Name = "pCompras"
        Me.pCompras.Size = New System.Drawing.Size(162, 39)
        Me.pCompras.TabIndex = 303
        Me.pCompras.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(106, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 15)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "compras"
        '
        'txtNumFacturas
        '
        Me.txtNumFacturas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumFacturas.Location = New System.Drawing.Point(57, 10)
        Me.txtNumFacturas.MaxLength = 50
        Me.txtNumFacturas.Name = "txtNumFacturas"
        Me.txtNumFacturas.Size = New System.Drawing.Size(44, 21)
        Me.txtNumFacturas.TabIndex = 1
        Me.txtNumFacturas.Text = "10"
        Me.txtNumFacturas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Últimas"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(780, 132)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 13)
        Me.Label1.TabIndex = 302
        Me.Label1.Text = "Tipo de Calculo P. Coste "
        '
        'cbTipoCoste
        '
        Me.cbTipoCoste.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoCoste.FormattingEnabled = True
        Me.cbTipoCoste.Items.AddRange(New Object() {"Precio Medio Ponderado", "Último Precio", "Precio Medio Ultimas X Compras", "Precio Coste En Facturas", "Precio Coste Artículo"})
        Me.cbTipoCoste.Location = New System.Drawing.Point(783, 146)
        Me.cbTipoCoste.Name = "cbTipoCoste"
        Me.cbTipoCoste.Size = New System.Drawing.Size(147, 21)
        Me.cbTipoCoste.TabIndex = 301
        '
        'chCliente
        '
        Me.chCliente.AutoSize = True
        Me.chCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCliente.Location = New System.Drawing.Point(6, 228)
        Me.chCliente.Name = "chCliente"
        Me.chCliente.Size = New System.Drawing.Size(66, 17)
        Me.chCliente.TabIndex = 8
        Me.chCliente.Text = "Cliente"
        '
        'pCliente
        '
        Me.pCliente.Controls.Add(Me.lbNCliente)
        Me.pCliente.Controls.Add(Me.btnBuscaCliente)
        Me.pCliente.Controls.Add(Me.lbCliente)
        Me.pCliente.Location = New System.Drawing.Point(130, 226)
        Me.pCliente.Name = "pCliente"
        Me.pCliente.Size = New System.Drawing.Size(626, 23)
        Me.pCliente.TabIndex = 300
        Me.pCliente.Visible = False
        '
        'lbNCliente
        '
        Me.lbNCliente.BackColor = System.Drawing.SystemColors.Info
        Me.lbNCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNCliente.Location = New System.Drawing.Point(0, 0)
        Me.lbNCliente.Name = "lbNCliente"
        Me.lbNCliente.Size = New System.Drawing.Size(102, 21)
        Me.lbNCliente.TabIndex = 280
        Me.lbNCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscaCliente
        '
        Me.btnBuscaCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscaCliente.Image = CType(resources.GetObject("btnBuscaCliente.Image"), System.Drawing.Image)
        Me.btnBuscaCliente.Location = New System.Drawing.Point(591, 0)
        Me.btnBuscaCliente.Name = "btnBuscaCliente"
        Me.btnBuscaCliente.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscaCliente.TabIndex = 268
        Me.btnBuscaCliente.TabStop = False
        '
        'lbCliente
        '
        Me.lbCliente.BackColor = System.Drawing.SystemColors.Info
        Me.lbCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCliente.Location = New System.Drawing.Point(108, 0)
        Me.lbCliente.Name = "lbCliente"
        Me.lbCliente.Size = New System.Drawing.Size(476, 21)
        Me.lbCliente.TabIndex = 279
        Me.lbCliente.Text = "<NINGUNA>"
        Me.lbCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chTipoCliente
        '
        Me.chTipoCliente.AutoSize = True
        Me.chTipoCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chTipoCliente.Location = New System.Drawing.Point(7, 176)
        Me.chTipoCliente.Name = "chTipoCliente"
        Me.chTipoCliente.Size = New System.Drawing.Size(112, 17)
        Me.chTipoCliente.TabIndex = 6
        Me.chTipoCliente.Text = "Tipo de Cliente"
        '
        'pTipoCliente
        '
        Me.pTipoCliente.Controls.Add(Me.lbNtipoCliente)
        Me.pTipoCliente.Controls.Add(Me.Button1)
        Me.pTipoCliente.Controls.Add(Me.lbTipoCliente)
        Me.pTipoCliente.Location = New System.Drawing.Point(130, 174)
        Me.pTipoCliente.Name = "pTipoCliente"
        Me.pTipoCliente.Size = New System.Drawing.Size(626, 23)
        Me.pTipoCliente.TabIndex = 298
        Me.pTipoCliente.Visible = False
        '
        'lbNtipoCliente
        '
        Me.lbNtipoCliente.BackColor = System.Drawing.SystemColors.Info
        Me.lbNtipoCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNtipoCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNtipoCliente.Location = New System.Drawing.Point(0, 0)
        Me.lbNtipoCliente.Name = "lbNtipoCliente"
        Me.lbNtipoCliente.Size = New System.Drawing.Size(102, 21)
        Me.lbNtipoCliente.TabIndex = 280
        Me.lbNtipoCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(591, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(27, 21)
        Me.Button1.TabIndex = 268
        Me.Button1.TabStop = False
        '
        'lbTipoCliente
        '
        Me.lbTipoCliente.BackColor = System.Drawing.SystemColors.Info
        Me.lbTipoCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTipoCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTipoCliente.Location = New System.Drawing.Point(108, 0)
        Me.lbTipoCliente.Name = "lbTipoCliente"
        Me.lbTipoCliente.Size = New System.Drawing.Size(476, 21)
        Me.lbTipoCliente.TabIndex = 279
        Me.lbTipoCliente.Text = "<NINGUNA>"
        Me.lbTipoCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chAgrupar
        '
        Me.chAgrupar.AutoSize = True
        Me.chAgrupar.Location = New System.Drawing.Point(783, 20)
        Me.chAgrupar.Name = "chAgrupar"
        Me.chAgrupar.Size = New System.Drawing.Size(63, 17)
        Me.chAgrupar.TabIndex = 296
        Me.chAgrupar.Text = "Agrupar"
        Me.chAgrupar.UseVisualStyleBackColor = True
        '
        'gbAgrupar
        '
        Me.gbAgrupar.Controls.Add(Me.rbAgruparCategoria)
        Me.gbAgrupar.Controls.Add(Me.rbAgruparSubfamilias)
        Me.gbAgrupar.Controls.Add(Me.rbAgruparFamilias)
        Me.gbAgrupar.Location = New System.Drawing.Point(771, 24)
        Me.gbAgrupar.Name = "gbAgrupar"
        Me.gbAgrupar.Size = New System.Drawing.Size(159, 100)
        Me.gbAgrupar.TabIndex = 295
        Me.gbAgrupar.TabStop = False
        Me.gbAgrupar.Visible = False
        '
        'rbAgruparCategoria
        '
        Me.rbAgruparCategoria.AutoSize = True
        Me.rbAgruparCategoria.Checked = True
        Me.rbAgruparCategoria.Location = New System.Drawing.Point(12, 19)
        Me.rbAgruparCategoria.Name = "rbAgruparCategoria"
        Me.rbAgruparCategoria.Size = New System.Drawing.Size(133, 17)
        Me.rbAgruparCategoria.TabIndex = 292
        Me.rbAgruparCategoria.TabStop = True
        Me.rbAgruparCategoria.Text = "Agrupar por Categorias"
        Me.rbAgruparCategoria.UseVisualStyleBackColor = True
        '
        'rbAgruparSubfamilias
        '
        Me.rbAgruparSubfamilias.AutoSize = True
        Me.rbAgruparSubfamilias.Location = New System.Drawing.Point(12, 72)
        Me.rbAgruparSubfamilias.Name = "rbAgruparSubfamilias"
        Me.rbAgruparSubfamilias.Size = New System.Drawing.Size(136, 17)
        Me.rbAgruparSubfamilias.TabIndex = 294
        Me.rbAgruparSubfamilias.Text = "Agrupar por Subfamilias"
        Me.rbAgruparSubfamilias.UseVisualStyleBackColor = True
        '
        'rbAgruparFamilias
        '
        Me.rbAgruparFamilias.AutoSize = True
        Me.rbAgruparFamilias.Location = New System.Drawing.Point(12, 45)
        Me.rbAgruparFamilias.Name = "rbAgruparFamilias"
        Me.rbAgruparFamilias.Size = New System.Drawing.Size(120, 17)
        Me.rbAgruparFamilias.TabIndex = 293
        Me.rbAgruparFamilias.Text = "Agrupar por Familias"
        Me.rbAgruparFamilias.UseVisualStyleBackColor = True
        '
        'chSubfamilia
        '
        Me.chSubfamilia.AutoSize = True
        Me.chSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chSubfamilia.Location = New System.Drawing.Point(7, 72)
        Me.chSubfamilia.Name = "chSubfamilia"
        Me.chSubfamilia.Size = New System.Drawing.Size(86, 17)
        Me.chSubfamilia.TabIndex = 2
        Me.chSubfamilia.Text = "Subfamilia"
        '
        'PanelSubfamilia
        '
        Me.PanelSubfamilia.Controls.Add(Me.lbRefSubfamilia)
        Me.PanelSubfamilia.Controls.Add(Me.lbSubfamilia)
        Me.PanelSubfamilia.Controls.Add(Me.btnBuscarSubfamila)
        Me.PanelSubfamilia.Location = New System.Drawing.Point(130, 69)
        Me.PanelSubfamilia.Name = "PanelSubfamilia"
        Me.PanelSubfamilia.Size = New System.Drawing.Size(626, 23)
        Me.PanelSubfamilia.TabIndex = 291
        Me.PanelSubfamilia.Visible = False
        '
        'lbRefSubfamilia
        '
        Me.lbRefSubfamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefSubfamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefSubfamilia.Location = New System.Drawing.Point(0, 0)
        Me.lbRefSubfamilia.Name = "lbRefSubfamilia"
        Me.lbRefSubfamilia.Size = New System.Drawing.Size(102, 21)
        Me.lbRefSubfamilia.TabIndex = 274
        Me.lbRefSubfamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbSubfamilia
        '
        Me.lbSubfamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbSubfamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSubfamilia.Location = New System.Drawing.Point(108, 0)
        Me.lbSubfamilia.Name = "lbSubfamilia"
        Me.lbSubfamilia.Size = New System.Drawing.Size(476, 21)
        Me.lbSubfamilia.TabIndex = 273
        Me.lbSubfamilia.Text = "<NINGUNA>"
        Me.lbSubfamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarSubfamila
        '
        Me.btnBuscarSubfamila.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarSubfamila.Image = CType(resources.GetObject("btnBuscarSubfamila.Image"), System.Drawing.Image)
        Me.btnBuscarSubfamila.Location = New System.Drawing.Point(591, 0)
        Me.btnBuscarSubfamila.Name = "btnBuscarSubfamila"
        Me.btnBuscarSubfamila.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarSubfamila.TabIndex = 265
        Me.btnBuscarSubfamila.TabStop = False
        '
        'ckTemporada
        '
        Me.ckTemporada.AutoSize = True
        Me.ckTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckTemporada.Location = New System.Drawing.Point(7, 150)
        Me.ckTemporada.Name = "ckTemporada"
        Me.ckTemporada.Size = New System.Drawing.Size(91, 17)
        Me.ckTemporada.TabIndex = 5
        Me.ckTemporada.Text = "Temporada"
        '
        'ckCalidad
        '
        Me.ckCalidad.AutoSize = True
        Me.ckCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckCalidad.Location = New System.Drawing.Point(7, 125)
        Me.ckCalidad.Name = "ckCalidad"
        Me.ckCalidad.Size = New System.Drawing.Size(69, 17)
        Me.ckCalidad.TabIndex = 4
        Me.ckCalidad.Text = "Calidad"
        '
        'ckMarca
        '
        Me.ckMarca.AutoSize = True
        Me.ckMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckMarca.Location = New System.Drawing.Point(7, 99)
        Me.ckMarca.Name = "ckMarca"
        Me.ckMarca.Size = New System.Drawing.Size(60, 17)
        Me.ckMarca.TabIndex = 3
        Me.ckMarca.Text = "Marca"
        '
        'ckFamilia
        '
        Me.ckFamilia.AutoSize = True
        Me.ckFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckFamilia.Location = New System.Drawing.Point(7, 45)
        Me.ckFamilia.Name = "ckFamilia"
        Me.ckFamilia.Size = New System.Drawing.Size(66, 17)
        Me.ckFamilia.TabIndex = 1
        Me.ckFamilia.Text = "Familia"
        '
        'ckCategoria
        '
        Me.ckCategoria.AutoSize = True
        Me.ckCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckCategoria.Location = New System.Drawing.Point(7, 20)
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
        Me.PanelCategoria.Location = New System.Drawing.Point(130, 16)
        Me.PanelCategoria.Name = "PanelCategoria"
        Me.PanelCategoria.Size = New System.Drawing.Size(626, 23)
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
        Me.lbRefCategoria.Size = New System.Drawing.Size(102, 21)
        Me.lbRefCategoria.TabIndex = 283
        Me.lbRefCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCategoria
        '
        Me.lbCategoria.BackColor = System.Drawing.SystemColors.Info
        Me.lbCategoria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCategoria.Location = New System.Drawing.Point(108, 0)
        Me.lbCategoria.Name = "lbCategoria"
        Me.lbCategoria.Size = New System.Drawing.Size(476, 21)
        Me.lbCategoria.TabIndex = 282
        Me.lbCategoria.Text = "<NINGUNA>"
        Me.lbCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarCategoria
        '
        Me.btnBuscarCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCategoria.Image = CType(resources.GetObject("btnBuscarCategoria.Image"), System.Drawing.Image)
        Me.btnBuscarCategoria.Location = New System.Drawing.Point(591, 0)
        Me.btnBuscarCategoria.Name = "btnBuscarCategoria"
        Me.btnBuscarCategoria.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarCategoria.TabIndex = 264
        Me.btnBuscarCategoria.TabStop = False
        '
        'PanelArticulo
        '
        Me.PanelArticulo.Controls.Add(Me.btnBuscarArticulo)
        Me.PanelArticulo.Controls.Add(Me.txtRefArticulo)
        Me.PanelArticulo.Controls.Add(Me.lbNomArticulo)
        Me.PanelArticulo.Location = New System.Drawing.Point(127, 248)
        Me.PanelArticulo.Name = "PanelArticulo"
        Me.PanelArticulo.Size = New System.Drawing.Size(629, 26)
        Me.PanelArticulo.TabIndex = 6
        Me.PanelArticulo.Visible = False
        '
        'btnBuscarArticulo
        '
        Me.btnBuscarArticulo.Image = CType(resources.GetObject("btnBuscarArticulo.Image"), System.Drawing.Image)
        Me.btnBuscarArticulo.Location = New System.Drawing.Point(117, 1)
        Me.btnBuscarArticulo.Name = "btnBuscarArticulo"
        Me.btnBuscarArticulo.Size = New System.Drawing.Size(27, 24)
        Me.btnBuscarArticulo.TabIndex = 134
        Me.btnBuscarArticulo.TabStop = False
        '
        'txtRefArticulo
        '
        Me.txtRefArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefArticulo.Location = New System.Drawing.Point(3, 3)
        Me.txtRefArticulo.MaxLength = 50
        Me.txtRefArticulo.Name = "txtRefArticulo"
        Me.txtRefArticulo.Size = New System.Drawing.Size(108, 21)
        Me.txtRefArticulo.TabIndex = 0
        '
        'lbNomArticulo
        '
        Me.lbNomArticulo.BackColor = System.Drawing.SystemColors.Info
        Me.lbNomArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNomArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNomArticulo.Location = New System.Drawing.Point(150, 3)
        Me.lbNomArticulo.Name = "lbNomArticulo"
        Me.lbNomArticulo.Size = New System.Drawing.Size(437, 21)
        Me.lbNomArticulo.TabIndex = 135
        Me.lbNomArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ckArticulo
        '
        Me.ckArticulo.AutoSize = True
        Me.ckArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckArticulo.Location = New System.Drawing.Point(6, 255)
        Me.ckArticulo.Name = "ckArticulo"
        Me.ckArticulo.Size = New System.Drawing.Size(69, 17)
        Me.ckArticulo.TabIndex = 9
        Me.ckArticulo.Text = "Artículo"
        '
        'PanelFecha
        '
        Me.PanelFecha.Controls.Add(Me.dtDesde)
        Me.PanelFecha.Controls.Add(Me.Label2)
        Me.PanelFecha.Controls.Add(Me.Label4)
        Me.PanelFecha.Controls.Add(Me.dtHasta)
        Me.PanelFecha.Location = New System.Drawing.Point(130, 276)
        Me.PanelFecha.Name = "PanelFecha"
        Me.PanelFecha.Size = New System.Drawing.Size(409, 26)
        Me.PanelFecha.TabIndex = 8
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
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 15)
        Me.Label2.TabIndex = 165
        Me.Label2.Text = "Desde:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(156, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 15)
        Me.Label4.TabIndex = 167
        Me.Label4.Text = "Hasta:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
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
        Me.ckFechaLiquidación.Location = New System.Drawing.Point(6, 280)
        Me.ckFechaLiquidación.Name = "ckFechaLiquidación"
        Me.ckFechaLiquidación.Size = New System.Drawing.Size(63, 17)
        Me.ckFechaLiquidación.TabIndex = 10
        Me.ckFechaLiquidación.Text = "Fecha "
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Image = CType(resources.GetObject("btnFiltrar.Image"), System.Drawing.Image)
        Me.btnFiltrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrar.Location = New System.Drawing.Point(771, 259)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(130, 43)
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
        Me.PanelMarca.Location = New System.Drawing.Point(130, 96)
        Me.PanelMarca.Name = "PanelMarca"
        Me.PanelMarca.Size = New System.Drawing.Size(626, 23)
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
        Me.lbRefMarca.Size = New System.Drawing.Size(102, 21)
        Me.lbRefMarca.TabIndex = 276
        Me.lbRefMarca.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarMarca
        '
        Me.btnBuscarMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarMarca.Image = CType(resources.GetObject("btnBuscarMarca.Image"), System.Drawing.Image)
        Me.btnBuscarMarca.Location = New System.Drawing.Point(591, 0)
        Me.btnBuscarMarca.Name = "btnBuscarMarca"
        Me.btnBuscarMarca.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarMarca.TabIndex = 266
        Me.btnBuscarMarca.TabStop = False
        '
        'lbMarca
        '
        Me.lbMarca.BackColor = System.Drawing.SystemColors.Info
        Me.lbMarca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMarca.Location = New System.Drawing.Point(108, 0)
        Me.lbMarca.Name = "lbMarca"
        Me.lbMarca.Size = New System.Drawing.Size(476, 21)
        Me.lbMarca.TabIndex = 275
        Me.lbMarca.Text = "<NINGUNA>"
        Me.lbMarca.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelFamilia
        '
        Me.PanelFamilia.Controls.Add(Me.lbRefFamilia)
        Me.PanelFamilia.Controls.Add(Me.lbFamilia)
        Me.PanelFamilia.Controls.Add(Me.btnBuscarFamila)
        Me.PanelFamilia.Location = New System.Drawing.Point(130, 42)
        Me.PanelFamilia.Name = "PanelFamilia"
        Me.PanelFamilia.Size = New System.Drawing.Size(626, 23)
        Me.PanelFamilia.TabIndex = 287
        Me.PanelFamilia.Visible = False
        '
        'lbRefFamilia
        '
        Me.lbRefFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefFamilia.Location = New System.Drawing.Point(0, 0)
        Me.lbRefFamilia.Name = "lbRefFamilia"
        Me.lbRefFamilia.Size = New System.Drawing.Size(102, 21)
        Me.lbRefFamilia.TabIndex = 274
        Me.lbRefFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbFamilia
        '
        Me.lbFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFamilia.Location = New System.Drawing.Point(108, 0)
        Me.lbFamilia.Name = "lbFamilia"
        Me.lbFamilia.Size = New System.Drawing.Size(476, 21)
        Me.lbFamilia.TabIndex = 273
        Me.lbFamilia.Text = "<NINGUNA>"
        Me.lbFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarFamila
        '
        Me.btnBuscarFamila.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarFamila.Image = CType(resources.GetObject("btnBuscarFamila.Image"), System.Drawing.Image)
        Me.btnBuscarFamila.Location = New System.Drawing.Point(591, 0)
        Me.btnBuscarFamila.Name = "btnBuscarFamila"
        Me.btnBuscarFamila.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarFamila.TabIndex = 265
        Me.btnBuscarFamila.TabStop = False
        '
        'PanelCalidad
        '
        Me.PanelCalidad.Controls.Add(Me.lbRefCalidad)
        Me.PanelCalidad.Controls.Add(Me.btnBuscarCalidad)
        Me.PanelCalidad.Controls.Add(Me.lbCalidad)
        Me.PanelCalidad.Location = New System.Drawing.Point(130, 122)
        Me.PanelCalidad.Name = "PanelCalidad"
        Me.PanelCalidad.Size = New System.Drawing.Size(626, 23)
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
        Me.lbRefCalidad.Size = New System.Drawing.Size(102, 21)
        Me.lbRefCalidad.TabIndex = 278
        Me.lbRefCalidad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarCalidad
        '
        Me.btnBuscarCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCalidad.Image = CType(resources.GetObject("btnBuscarCalidad.Image"), System.Drawing.Image)
        Me.btnBuscarCalidad.Location = New System.Drawing.Point(591, 0)
        Me.btnBuscarCalidad.Name = "btnBuscarCalidad"
        Me.btnBuscarCalidad.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarCalidad.TabIndex = 267
        Me.btnBuscarCalidad.TabStop = False
        '
        'lbCalidad
        '
        Me.lbCalidad.BackColor = System.Drawing.SystemColors.Info
        Me.lbCalidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCalidad.Location = New System.Drawing.Point(108, 0)
        Me.lbCalidad.Name = "lbCalidad"
        Me.lbCalidad.Size = New System.Drawing.Size(476, 21)
        Me.lbCalidad.TabIndex = 277
        Me.lbCalidad.Text = "<NINGUNA>"
        Me.lbCalidad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelTemporada
        '
        Me.PanelTemporada.Controls.Add(Me.lbRefTemporada)
        Me.PanelTemporada.Controls.Add(Me.btnBuscarTemporada)
        Me.PanelTemporada.Controls.Add(Me.lbTemporada)
        Me.PanelTemporada.Location = New System.Drawing.Point(130, 148)
        Me.PanelTemporada.Name = "PanelTemporada"
        Me.PanelTemporada.Size = New System.Drawing.Size(626, 23)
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
        Me.lbRefTemporada.Size = New System.Drawing.Size(102, 21)
        Me.lbRefTemporada.TabIndex = 280
        Me.lbRefTemporada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarTemporada
        '
        Me.btnBuscarTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarTemporada.Image = CType(resources.GetObject("btnBuscarTemporada.Image"), System.Drawing.Image)
        Me.btnBuscarTemporada.Location = New System.Drawing.Point(591, 0)
        Me.btnBuscarTemporada.Name = "btnBuscarTemporada"
        Me.btnBuscarTemporada.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarTemporada.TabIndex = 268
        Me.btnBuscarTemporada.TabStop = False
        '
        'lbTemporada
        '
        Me.lbTemporada.BackColor = System.Drawing.SystemColors.Info
        Me.lbTemporada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTemporada.Location = New System.Drawing.Point(108, 0)
        Me.lbTemporada.Name = "lbTemporada"
        Me.lbTemporada.Size = New System.Drawing.Size(476, 21)
        Me.lbTemporada.TabIndex = 279
        Me.lbTemporada.Text = "<NINGUNA>"
        Me.lbTemporada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = ">"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 270
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn4.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn5.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.NullValue = "0"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn6.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 75
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn7.HeaderText = "Precio V."
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 75
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn8.HeaderText = "Importe V."
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 85
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn9.HeaderText = "Precio C."
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 75
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn10.HeaderText = "Importe C."
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 85
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn11.HeaderText = "Benef. €"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 75
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn12.HeaderText = "Benef. %"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'frmListadoBeneficios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1282, 741)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmListadoBeneficios"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Listados de Beneficios"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.TablaBeneficios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.pRepresentante.ResumeLayout(False)
        Me.pCompras.ResumeLayout(False)
        Me.pCompras.PerformLayout()
        Me.pCliente.ResumeLayout(False)
        Me.pTipoCliente.ResumeLayout(False)
        Me.gbAgrupar.ResumeLayout(False)
        Me.gbAgrupar.PerformLayout()
        Me.PanelSubfamilia.ResumeLayout(False)
        Me.PanelCategoria.ResumeLayout(False)
        Me.PanelArticulo.ResumeLayout(False)
        Me.PanelArticulo.PerformLayout()
        Me.PanelFecha.ResumeLayout(False)
        Me.PanelMarca.ResumeLayout(False)
        Me.PanelFamilia.ResumeLayout(False)
        Me.PanelCalidad.ResumeLayout(False)
        Me.PanelTemporada.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
