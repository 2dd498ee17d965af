Partial Class dlgVencimientos2
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgVencimientos2))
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
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dgVencimientos = New System.Windows.Forms.DataGridView()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ckOperarioCobro = New System.Windows.Forms.CheckBox()
        Me.PanelCobradosPendientes = New System.Windows.Forms.Panel()
        Me.ckIncluirTalonesPagaresRecibidos = New System.Windows.Forms.CheckBox()
        Me.opTalonesPagares = New System.Windows.Forms.RadioButton()
        Me.opNoCobrados = New System.Windows.Forms.RadioButton()
        Me.opCobrados = New System.Windows.Forms.RadioButton()
        Me.cbBanco = New System.Windows.Forms.ComboBox()
        Me.ckBanco = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dtCobroHasta = New System.Windows.Forms.DateTimePicker()
        Me.dtCobroDesde = New System.Windows.Forms.DateTimePicker()
        Me.chFechaCobro = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.dtFacturaHasta = New System.Windows.Forms.DateTimePicker()
        Me.dtFacturaDesde = New System.Windows.Forms.DateTimePicker()
        Me.chFechaFactura = New System.Windows.Forms.CheckBox()
        Me.PanelClase = New System.Windows.Forms.Panel()
        Me.PanelPagareAlaOrden = New System.Windows.Forms.Panel()
        Me.cbPagareAlaOrden = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbTipo = New System.Windows.Forms.ComboBox()
        Me.cbDevueltos = New System.Windows.Forms.ComboBox()
        Me.ckDevueltos = New System.Windows.Forms.CheckBox()
        Me.btnSeleccionarTodo = New System.Windows.Forms.Button()
        Me.chRepresentante = New System.Windows.Forms.CheckBox()
        Me.btnBuscarRepresentante = New System.Windows.Forms.Button()
        Me.txtRepresentante = New System.Windows.Forms.TextBox()
        Me.btnBuscarCliente = New System.Windows.Forms.Button()
        Me.chCobrados = New System.Windows.Forms.CheckBox()
        Me.txtNFactura = New System.Windows.Forms.TextBox()
        Me.chTipo = New System.Windows.Forms.CheckBox()
        Me.txtNCliente = New System.Windows.Forms.TextBox()
        Me.lblNombre = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtVencimientoHasta = New System.Windows.Forms.DateTimePicker()
        Me.dtVencimientoDesde = New System.Windows.Forms.DateTimePicker()
        Me.chNFactura = New System.Windows.Forms.CheckBox()
        Me.chFechaVencimiento = New System.Windows.Forms.CheckBox()
        Me.chCliente = New System.Windows.Forms.CheckBox()
        Me.PanelOperarioCobro = New System.Windows.Forms.Panel()
        Me.btnBuscarOperarioCobro = New System.Windows.Forms.Button()
        Me.txtNOperarioCobro = New System.Windows.Forms.TextBox()
        Me.lbNombreOperarioCobro = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lbTotalSeleccionado = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblTotalCobrado = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblTotalNoCobrado = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.sdGuardarFichero = New System.Windows.Forms.SaveFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tComp = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripSplitButton()
        Me.ImprimirListadoVencimientosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimirRecibosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimirRemesaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnCobrado = New System.Windows.Forms.ToolStripButton()
        Me.btnContabilidad = New System.Windows.Forms.ToolStripSplitButton()
        Me.ContabilizarDescontabilizarRecepcionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContabilizadDescontabilizarNegociaciónToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnRemesar = New System.Windows.Forms.ToolStripButton()
        Me.btnDevolucion = New System.Windows.Forms.ToolStripButton()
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
        Me.cContabilizado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cAdelanto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNegociacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNFactura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNombreCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNombreRepresentante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFormaPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cClase = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNVencimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaVencimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCobrado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaCobro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaFactura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNRemesa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cDevuelto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNOperarioCobro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cOperarioCobro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cObservaciones = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgVencimientos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.PanelCobradosPendientes.SuspendLayout()
        Me.PanelClase.SuspendLayout()
        Me.PanelPagareAlaOrden.SuspendLayout()
        Me.PanelOperarioCobro.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Imagenes
        '
        Me.Imagenes.ImageStream = CType(resources.GetObject("Imagenes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Imagenes.TransparentColor = System.Drawing.Color.Transparent
        Me.Imagenes.Images.SetKeyName(0, "")
        Me.Imagenes.Images.SetKeyName(1, "")
        Me.Imagenes.Images.SetKeyName(2, "")
        Me.Imagenes.Images.SetKeyName(3, "")
        Me.Imagenes.Images.SetKeyName(4, "")
        Me.Imagenes.Images.SetKeyName(5, "")
        Me.Imagenes.Images.SetKeyName(6, "")
        Me.Imagenes.Images.SetKeyName(7, "")
        Me.Imagenes.Images.SetKeyName(8, "")
        Me.Imagenes.Images.SetKeyName(9, "")
        Me.Imagenes.Images.SetKeyName(10, "")
        Me.Imagenes.Images.SetKeyName(11, "")
        Me.Imagenes.Images.SetKeyName(12, "")
        Me.Imagenes.Images.SetKeyName(13, "")
        Me.Imagenes.Images.SetKeyName(14, "")
        Me.Imagenes.Images.SetKeyName(15, "")
        Me.Imagenes.Images.SetKeyName(16, "")
        Me.Imagenes.Images.SetKeyName(17, "")
        Me.Imagenes.Images.SetKeyName(18, "")
        Me.Imagenes.Images.SetKeyName(19, "")
        Me.Imagenes.Images.SetKeyName(20, "")
        Me.Imagenes.Images.SetKeyName(21, "")
        Me.Imagenes.Images.SetKeyName(22, "")
        Me.Imagenes.Images.SetKeyName(23, "")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dgVencimientos)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 288)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1015, 358)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tabla de Vencimientos"
        '
        'dgVencimientos
        '
        Me.dgVencimientos.AllowUserToAddRows = False
        Me.dgVencimientos.AllowUserToDeleteRows = False
        Me.dgVencimientos.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Gainsboro
        Me.dgVencimientos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgVencimientos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgVencimientos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cContabilizado, Me.cAdelanto, Me.cNegociacion, Me.cNFactura, Me.cNombreCliente, Me.cNombreRepresentante, Me.cFormaPago, Me.cClase, Me.cNVencimiento, Me.cFechaVencimiento, Me.cTotal, Me.cCobrado, Me.cFechaCobro, Me.cFechaFactura, Me.cNRemesa, Me.cDevuelto, Me.cNOperarioCobro, Me.cOperarioCobro, Me.cObservaciones})
        Me.dgVencimientos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgVencimientos.Location = New System.Drawing.Point(3, 17)
        Me.dgVencimientos.Name = "dgVencimientos"
        Me.dgVencimientos.ReadOnly = True
        Me.dgVencimientos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgVencimientos.Size = New System.Drawing.Size(1009, 338)
        Me.dgVencimientos.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ckOperarioCobro)
        Me.GroupBox2.Controls.Add(Me.PanelCobradosPendientes)
        Me.GroupBox2.Controls.Add(Me.cbBanco)
        Me.GroupBox2.Controls.Add(Me.ckBanco)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.dtCobroHasta)
        Me.GroupBox2.Controls.Add(Me.dtCobroDesde)
        Me.GroupBox2.Controls.Add(Me.chFechaCobro)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.dtFacturaHasta)
        Me.GroupBox2.Controls.Add(Me.dtFacturaDesde)
        Me.GroupBox2.Controls.Add(Me.chFechaFactura)
        Me.GroupBox2.Controls.Add(Me.PanelClase)
        Me.GroupBox2.Controls.Add(Me.cbDevueltos)
        Me.GroupBox2.Controls.Add(Me.ckDevueltos)
        Me.GroupBox2.Controls.Add(Me.btnSeleccionarTodo)
        Me.GroupBox2.Controls.Add(Me.chRepresentante)
        Me.GroupBox2.Controls.Add(Me.btnBuscarRepresentante)
        Me.GroupBox2.Controls.Add(Me.txtRepresentante)
        Me.GroupBox2.Controls.Add(Me.btnBuscarCliente)
        Me.GroupBox2.Controls.Add(Me.chCobrados)
        Me.GroupBox2.Controls.Add(Me.txtNFactura)
        Me.GroupBox2.Controls.Add(Me.chTipo)
        Me.GroupBox2.Controls.Add(Me.txtNCliente)
        Me.GroupBox2.Controls.Add(Me.lblNombre)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.dtVencimientoHasta)
        Me.GroupBox2.Controls.Add(Me.dtVencimientoDesde)
        Me.GroupBox2.Controls.Add(Me.chNFactura)
        Me.GroupBox2.Controls.Add(Me.chFechaVencimiento)
        Me.GroupBox2.Controls.Add(Me.chCliente)
        Me.GroupBox2.Controls.Add(Me.PanelOperarioCobro)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(0, 25)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1015, 263)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filtro"
        '
        'ckOperarioCobro
        '
        Me.ckOperarioCobro.AutoSize = True
        Me.ckOperarioCobro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckOperarioCobro.Location = New System.Drawing.Point(18, 235)
        Me.ckOperarioCobro.Name = "ckOperarioCobro"
        Me.ckOperarioCobro.Size = New System.Drawing.Size(161, 17)
        Me.ckOperarioCobro.TabIndex = 193
        Me.ckOperarioCobro.Text = "Operario Efectua Cobro"
        '
        'PanelCobradosPendientes
        '
        Me.PanelCobradosPendientes.Controls.Add(Me.ckIncluirTalonesPagaresRecibidos)
        Me.PanelCobradosPendientes.Controls.Add(Me.opTalonesPagares)
        Me.PanelCobradosPendientes.Controls.Add(Me.opNoCobrados)
        Me.PanelCobradosPendientes.Controls.Add(Me.opCobrados)
        Me.PanelCobradosPendientes.Location = New System.Drawing.Point(142, 158)
        Me.PanelCobradosPendientes.Name = "PanelCobradosPendientes"
        Me.PanelCobradosPendientes.Size = New System.Drawing.Size(834, 24)
        Me.PanelCobradosPendientes.TabIndex = 192
        Me.PanelCobradosPendientes.Visible = False
        '
        'ckIncluirTalonesPagaresRecibidos
        '
        Me.ckIncluirTalonesPagaresRecibidos.AutoSize = True
        Me.ckIncluirTalonesPagaresRecibidos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckIncluirTalonesPagaresRecibidos.Location = New System.Drawing.Point(92, 5)
        Me.ckIncluirTalonesPagaresRecibidos.Name = "ckIncluirTalonesPagaresRecibidos"
        Me.ckIncluirTalonesPagaresRecibidos.Size = New System.Drawing.Size(219, 17)
        Me.ckIncluirTalonesPagaresRecibidos.TabIndex = 191
        Me.ckIncluirTalonesPagaresRecibidos.Text = "Incluir Talones/Pagarés Recibidos"
        '
        'opTalonesPagares
        '
        Me.opTalonesPagares.AutoSize = True
        Me.opTalonesPagares.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opTalonesPagares.Location = New System.Drawing.Point(541, 4)
        Me.opTalonesPagares.Name = "opTalonesPagares"
        Me.opTalonesPagares.Size = New System.Drawing.Size(249, 17)
        Me.opTalonesPagares.TabIndex = 17
        Me.opTalonesPagares.Text = "Talones/Pagarés recibidos no cobrados"
        '
        'opNoCobrados
        '
        Me.opNoCobrados.AutoSize = True
        Me.opNoCobrados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opNoCobrados.Location = New System.Drawing.Point(355, 4)
        Me.opNoCobrados.Name = "opNoCobrados"
        Me.opNoCobrados.Size = New System.Drawing.Size(146, 17)
        Me.opNoCobrados.TabIndex = 16
        Me.opNoCobrados.Text = "Pendientes de cobrar"
        '
        'opCobrados
        '
        Me.opCobrados.AutoSize = True
        Me.opCobrados.Checked = True
        Me.opCobrados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opCobrados.Location = New System.Drawing.Point(9, 4)
        Me.opCobrados.Name = "opCobrados"
        Me.opCobrados.Size = New System.Drawing.Size(80, 17)
        Me.opCobrados.TabIndex = 15
        Me.opCobrados.TabStop = True
        Me.opCobrados.Text = "Cobrados"
        '
        'cbBanco
        '
        Me.cbBanco.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBanco.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbBanco.Items.AddRange(New Object() {"Devueltos", "No Devueltos"})
        Me.cbBanco.Location = New System.Drawing.Point(465, 205)
        Me.cbBanco.Name = "cbBanco"
        Me.cbBanco.Size = New System.Drawing.Size(231, 21)
        Me.cbBanco.TabIndex = 190
        Me.cbBanco.Visible = False
        '
        'ckBanco
        '
        Me.ckBanco.AutoSize = True
        Me.ckBanco.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckBanco.Location = New System.Drawing.Point(343, 208)
        Me.ckBanco.Name = "ckBanco"
        Me.ckBanco.Size = New System.Drawing.Size(116, 17)
        Me.ckBanco.TabIndex = 189
        Me.ckBanco.Text = "Banco Receptor"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(346, 91)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 12)
        Me.Label10.TabIndex = 188
        Me.Label10.Text = "Hasta:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label10.Visible = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(190, 90)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 12)
        Me.Label11.TabIndex = 187
        Me.Label11.Text = "Desde:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label11.Visible = False
        '
        'dtCobroHasta
        '
        Me.dtCobroHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtCobroHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtCobroHasta.Location = New System.Drawing.Point(406, 87)
        Me.dtCobroHasta.Name = "dtCobroHasta"
        Me.dtCobroHasta.Size = New System.Drawing.Size(93, 21)
        Me.dtCobroHasta.TabIndex = 10
        Me.dtCobroHasta.Visible = False
        '
        'dtCobroDesde
        '
        Me.dtCobroDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtCobroDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtCobroDesde.Location = New System.Drawing.Point(250, 87)
        Me.dtCobroDesde.Name = "dtCobroDesde"
        Me.dtCobroDesde.Size = New System.Drawing.Size(93, 21)
        Me.dtCobroDesde.TabIndex = 9
        Me.dtCobroDesde.Visible = False
        '
        'chFechaCobro
        '
        Me.chFechaCobro.AutoSize = True
        Me.chFechaCobro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFechaCobro.Location = New System.Drawing.Point(18, 90)
        Me.chFechaCobro.Name = "chFechaCobro"
        Me.chFechaCobro.Size = New System.Drawing.Size(98, 17)
        Me.chFechaCobro.TabIndex = 8
        Me.chFechaCobro.Text = "Fecha Cobro"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(346, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 12)
        Me.Label7.TabIndex = 183
        Me.Label7.Text = "Hasta:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Visible = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(190, 43)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 12)
        Me.Label9.TabIndex = 182
        Me.Label9.Text = "Desde:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.Visible = False
        '
        'dtFacturaHasta
        '
        Me.dtFacturaHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFacturaHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFacturaHasta.Location = New System.Drawing.Point(406, 39)
        Me.dtFacturaHasta.Name = "dtFacturaHasta"
        Me.dtFacturaHasta.Size = New System.Drawing.Size(93, 21)
        Me.dtFacturaHasta.TabIndex = 4
        Me.dtFacturaHasta.Visible = False
        '
        'dtFacturaDesde
        '
        Me.dtFacturaDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFacturaDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFacturaDesde.Location = New System.Drawing.Point(250, 39)
        Me.dtFacturaDesde.Name = "dtFacturaDesde"
        Me.dtFacturaDesde.Size = New System.Drawing.Size(93, 21)
        Me.dtFacturaDesde.TabIndex = 3
        Me.dtFacturaDesde.Visible = False
        '
        'chFechaFactura
        '
        Me.chFechaFactura.AutoSize = True
        Me.chFechaFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFechaFactura.Location = New System.Drawing.Point(18, 42)
        Me.chFechaFactura.Name = "chFechaFactura"
        Me.chFechaFactura.Size = New System.Drawing.Size(105, 17)
        Me.chFechaFactura.TabIndex = 2
        Me.chFechaFactura.Text = "Fecha Factura"
        '
        'PanelClase
        '
        Me.PanelClase.Controls.Add(Me.PanelPagareAlaOrden)
        Me.PanelClase.Controls.Add(Me.cmbTipo)
        Me.PanelClase.Location = New System.Drawing.Point(151, 134)
        Me.PanelClase.Name = "PanelClase"
        Me.PanelClase.Size = New System.Drawing.Size(559, 22)
        Me.PanelClase.TabIndex = 177
        Me.PanelClase.Visible = False
        '
        'PanelPagareAlaOrden
        '
        Me.PanelPagareAlaOrden.Controls.Add(Me.cbPagareAlaOrden)
        Me.PanelPagareAlaOrden.Controls.Add(Me.Label4)
        Me.PanelPagareAlaOrden.Location = New System.Drawing.Point(185, 0)
        Me.PanelPagareAlaOrden.Name = "PanelPagareAlaOrden"
        Me.PanelPagareAlaOrden.Size = New System.Drawing.Size(245, 22)
        Me.PanelPagareAlaOrden.TabIndex = 132
        Me.PanelPagareAlaOrden.Visible = False
        '
        'cbPagareAlaOrden
        '
        Me.cbPagareAlaOrden.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPagareAlaOrden.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPagareAlaOrden.Items.AddRange(New Object() {"Todos", "A la Orden", "No a la Orden"})
        Me.cbPagareAlaOrden.Location = New System.Drawing.Point(58, 0)
        Me.cbPagareAlaOrden.Name = "cbPagareAlaOrden"
        Me.cbPagareAlaOrden.Size = New System.Drawing.Size(126, 21)
        Me.cbPagareAlaOrden.TabIndex = 128
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 129
        Me.Label4.Text = "Tipo:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbTipo
        '
        Me.cmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipo.Items.AddRange(New Object() {"Talón", "Pagaré", "Remesa", "Contado", "Transferencia", "Remesa Exportación"})
        Me.cmbTipo.Location = New System.Drawing.Point(0, 0)
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.Size = New System.Drawing.Size(177, 21)
        Me.cmbTipo.TabIndex = 0
        '
        'cbDevueltos
        '
        Me.cbDevueltos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDevueltos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDevueltos.Items.AddRange(New Object() {"Devueltos", "No Devueltos"})
        Me.cbDevueltos.Location = New System.Drawing.Point(151, 206)
        Me.cbDevueltos.Name = "cbDevueltos"
        Me.cbDevueltos.Size = New System.Drawing.Size(177, 21)
        Me.cbDevueltos.TabIndex = 21
        Me.cbDevueltos.Visible = False
        '
        'ckDevueltos
        '
        Me.ckDevueltos.AutoSize = True
        Me.ckDevueltos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckDevueltos.Location = New System.Drawing.Point(18, 209)
        Me.ckDevueltos.Name = "ckDevueltos"
        Me.ckDevueltos.Size = New System.Drawing.Size(136, 17)
        Me.ckDevueltos.TabIndex = 20
        Me.ckDevueltos.Text = "Devueltos (Si / No)"
        '
        'btnSeleccionarTodo
        '
        Me.btnSeleccionarTodo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSeleccionarTodo.BackColor = System.Drawing.Color.White
        Me.btnSeleccionarTodo.Image = CType(resources.GetObject("btnSeleccionarTodo.Image"), System.Drawing.Image)
        Me.btnSeleccionarTodo.Location = New System.Drawing.Point(946, 225)
        Me.btnSeleccionarTodo.Name = "btnSeleccionarTodo"
        Me.btnSeleccionarTodo.Size = New System.Drawing.Size(30, 27)
        Me.btnSeleccionarTodo.TabIndex = 127
        Me.btnSeleccionarTodo.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnSeleccionarTodo, "Seleccionar todo")
        Me.btnSeleccionarTodo.UseVisualStyleBackColor = False
        '
        'chRepresentante
        '
        Me.chRepresentante.AutoSize = True
        Me.chRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chRepresentante.Location = New System.Drawing.Point(18, 184)
        Me.chRepresentante.Name = "chRepresentante"
        Me.chRepresentante.Size = New System.Drawing.Size(109, 17)
        Me.chRepresentante.TabIndex = 18
        Me.chRepresentante.Text = "Representante"
        '
        'btnBuscarRepresentante
        '
        Me.btnBuscarRepresentante.BackColor = System.Drawing.Color.White
        Me.btnBuscarRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarRepresentante.Image = CType(resources.GetObject("btnBuscarRepresentante.Image"), System.Drawing.Image)
        Me.btnBuscarRepresentante.Location = New System.Drawing.Point(620, 182)
        Me.btnBuscarRepresentante.Name = "btnBuscarRepresentante"
        Me.btnBuscarRepresentante.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarRepresentante.TabIndex = 173
        Me.ToolTip1.SetToolTip(Me.btnBuscarRepresentante, "Buscar Operario")
        Me.btnBuscarRepresentante.UseVisualStyleBackColor = False
        Me.btnBuscarRepresentante.Visible = False
        '
        'txtRepresentante
        '
        Me.txtRepresentante.Location = New System.Drawing.Point(151, 182)
        Me.txtRepresentante.MaxLength = 150
        Me.txtRepresentante.Name = "txtRepresentante"
        Me.txtRepresentante.Size = New System.Drawing.Size(463, 21)
        Me.txtRepresentante.TabIndex = 19
        Me.txtRepresentante.Visible = False
        '
        'btnBuscarCliente
        '
        Me.btnBuscarCliente.BackColor = System.Drawing.Color.White
        Me.btnBuscarCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCliente.Image = CType(resources.GetObject("btnBuscarCliente.Image"), System.Drawing.Image)
        Me.btnBuscarCliente.Location = New System.Drawing.Point(736, 15)
        Me.btnBuscarCliente.Name = "btnBuscarCliente"
        Me.btnBuscarCliente.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarCliente.TabIndex = 158
        Me.ToolTip1.SetToolTip(Me.btnBuscarCliente, "Buscar Cliente")
        Me.btnBuscarCliente.UseVisualStyleBackColor = False
        Me.btnBuscarCliente.Visible = False
        '
        'chCobrados
        '
        Me.chCobrados.AutoSize = True
        Me.chCobrados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCobrados.Location = New System.Drawing.Point(18, 162)
        Me.chCobrados.Name = "chCobrados"
        Me.chCobrados.Size = New System.Drawing.Size(114, 17)
        Me.chCobrados.TabIndex = 14
        Me.chCobrados.Text = "Cobrados/Ptes."
        '
        'txtNFactura
        '
        Me.txtNFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNFactura.Location = New System.Drawing.Point(151, 111)
        Me.txtNFactura.MaxLength = 10
        Me.txtNFactura.Name = "txtNFactura"
        Me.txtNFactura.Size = New System.Drawing.Size(90, 21)
        Me.txtNFactura.TabIndex = 12
        Me.txtNFactura.Visible = False
        '
        'chTipo
        '
        Me.chTipo.AutoSize = True
        Me.chTipo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chTipo.Location = New System.Drawing.Point(18, 138)
        Me.chTipo.Name = "chTipo"
        Me.chTipo.Size = New System.Drawing.Size(58, 17)
        Me.chTipo.TabIndex = 13
        Me.chTipo.Text = "Clase"
        '
        'txtNCliente
        '
        Me.txtNCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNCliente.Location = New System.Drawing.Point(151, 15)
        Me.txtNCliente.MaxLength = 5
        Me.txtNCliente.Name = "txtNCliente"
        Me.txtNCliente.Size = New System.Drawing.Size(69, 21)
        Me.txtNCliente.TabIndex = 1
        Me.txtNCliente.Visible = False
        '
        'lblNombre
        '
        Me.lblNombre.BackColor = System.Drawing.SystemColors.Info
        Me.lblNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.Location = New System.Drawing.Point(223, 15)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(507, 21)
        Me.lblNombre.TabIndex = 122
        Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNombre.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(346, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 12)
        Me.Label1.TabIndex = 120
        Me.Label1.Text = "Hasta:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Visible = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(190, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 12)
        Me.Label3.TabIndex = 119
        Me.Label3.Text = "Desde:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Visible = False
        '
        'dtVencimientoHasta
        '
        Me.dtVencimientoHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtVencimientoHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtVencimientoHasta.Location = New System.Drawing.Point(406, 63)
        Me.dtVencimientoHasta.Name = "dtVencimientoHasta"
        Me.dtVencimientoHasta.Size = New System.Drawing.Size(93, 21)
        Me.dtVencimientoHasta.TabIndex = 7
        Me.dtVencimientoHasta.Visible = False
        '
        'dtVencimientoDesde
        '
        Me.dtVencimientoDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtVencimientoDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtVencimientoDesde.Location = New System.Drawing.Point(250, 63)
        Me.dtVencimientoDesde.Name = "dtVencimientoDesde"
        Me.dtVencimientoDesde.Size = New System.Drawing.Size(93, 21)
        Me.dtVencimientoDesde.TabIndex = 6
        Me.dtVencimientoDesde.Visible = False
        '
        'chNFactura
        '
        Me.chNFactura.AutoSize = True
        Me.chNFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chNFactura.Location = New System.Drawing.Point(18, 114)
        Me.chNFactura.Name = "chNFactura"
        Me.chNFactura.Size = New System.Drawing.Size(86, 17)
        Me.chNFactura.TabIndex = 11
        Me.chNFactura.Text = "Nº Factura"
        '
        'chFechaVencimiento
        '
        Me.chFechaVencimiento.AutoSize = True
        Me.chFechaVencimiento.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFechaVencimiento.Location = New System.Drawing.Point(18, 66)
        Me.chFechaVencimiento.Name = "chFechaVencimiento"
        Me.chFechaVencimiento.Size = New System.Drawing.Size(133, 17)
        Me.chFechaVencimiento.TabIndex = 5
        Me.chFechaVencimiento.Text = "Fecha Vencimiento"
        '
        'chCliente
        '
        Me.chCliente.AutoSize = True
        Me.chCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCliente.Location = New System.Drawing.Point(18, 18)
        Me.chCliente.Name = "chCliente"
        Me.chCliente.Size = New System.Drawing.Size(66, 17)
        Me.chCliente.TabIndex = 0
        Me.chCliente.Text = "Cliente"
        '
        'PanelOperarioCobro
        '
        Me.PanelOperarioCobro.Controls.Add(Me.btnBuscarOperarioCobro)
        Me.PanelOperarioCobro.Controls.Add(Me.txtNOperarioCobro)
        Me.PanelOperarioCobro.Controls.Add(Me.lbNombreOperarioCobro)
        Me.PanelOperarioCobro.Location = New System.Drawing.Point(181, 229)
        Me.PanelOperarioCobro.Name = "PanelOperarioCobro"
        Me.PanelOperarioCobro.Size = New System.Drawing.Size(617, 28)
        Me.PanelOperarioCobro.TabIndex = 197
        Me.PanelOperarioCobro.Visible = False
        '
        'btnBuscarOperarioCobro
        '
        Me.btnBuscarOperarioCobro.BackColor = System.Drawing.Color.White
        Me.btnBuscarOperarioCobro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarOperarioCobro.Image = CType(resources.GetObject("btnBuscarOperarioCobro.Image"), System.Drawing.Image)
        Me.btnBuscarOperarioCobro.Location = New System.Drawing.Point(587, 4)
        Me.btnBuscarOperarioCobro.Name = "btnBuscarOperarioCobro"
        Me.btnBuscarOperarioCobro.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarOperarioCobro.TabIndex = 196
        Me.ToolTip1.SetToolTip(Me.btnBuscarOperarioCobro, "Buscar Cliente")
        Me.btnBuscarOperarioCobro.UseVisualStyleBackColor = False
        '
        'txtNOperarioCobro
        '
        Me.txtNOperarioCobro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNOperarioCobro.Location = New System.Drawing.Point(2, 4)
        Me.txtNOperarioCobro.MaxLength = 5
        Me.txtNOperarioCobro.Name = "txtNOperarioCobro"
        Me.txtNOperarioCobro.Size = New System.Drawing.Size(69, 21)
        Me.txtNOperarioCobro.TabIndex = 194
        '
        'lbNombreOperarioCobro
        '
        Me.lbNombreOperarioCobro.BackColor = System.Drawing.SystemColors.Info
        Me.lbNombreOperarioCobro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNombreOperarioCobro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNombreOperarioCobro.Location = New System.Drawing.Point(74, 4)
        Me.lbNombreOperarioCobro.Name = "lbNombreOperarioCobro"
        Me.lbNombreOperarioCobro.Size = New System.Drawing.Size(507, 21)
        Me.lbNombreOperarioCobro.TabIndex = 195
        Me.lbNombreOperarioCobro.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 646)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1015, 29)
        Me.Panel3.TabIndex = 3
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.lbTotalSeleccionado)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.lblTotalCobrado)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.lblTotalNoCobrado)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.lblTotal)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(65, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(950, 29)
        Me.Panel4.TabIndex = 128
        '
        'lbTotalSeleccionado
        '
        Me.lbTotalSeleccionado.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalSeleccionado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalSeleccionado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalSeleccionado.Location = New System.Drawing.Point(162, 3)
        Me.lbTotalSeleccionado.Name = "lbTotalSeleccionado"
        Me.lbTotalSeleccionado.Size = New System.Drawing.Size(99, 21)
        Me.lbTotalSeleccionado.TabIndex = 129
        Me.lbTotalSeleccionado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(20, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(139, 18)
        Me.Label5.TabIndex = 130
        Me.Label5.Text = "Total Seleccionado :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalCobrado
        '
        Me.lblTotalCobrado.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalCobrado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalCobrado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCobrado.Location = New System.Drawing.Point(603, 4)
        Me.lblTotalCobrado.Name = "lblTotalCobrado"
        Me.lblTotalCobrado.Size = New System.Drawing.Size(99, 21)
        Me.lblTotalCobrado.TabIndex = 127
        Me.lblTotalCobrado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(507, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 18)
        Me.Label8.TabIndex = 128
        Me.Label8.Text = "Total Cobrado:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalNoCobrado
        '
        Me.lblTotalNoCobrado.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalNoCobrado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalNoCobrado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalNoCobrado.Location = New System.Drawing.Point(390, 4)
        Me.lblTotalNoCobrado.Name = "lblTotalNoCobrado"
        Me.lblTotalNoCobrado.Size = New System.Drawing.Size(99, 21)
        Me.lblTotalNoCobrado.TabIndex = 122
        Me.lblTotalNoCobrado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(267, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 18)
        Me.Label2.TabIndex = 123
        Me.Label2.Text = "Total No Cobrado:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(717, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 18)
        Me.Label6.TabIndex = 124
        Me.Label6.Text = "Total Vencimientos:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Location = New System.Drawing.Point(840, 4)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(99, 21)
        Me.lblTotal.TabIndex = 121
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sdGuardarFichero
        '
        Me.sdGuardarFichero.DefaultExt = "txt"
        Me.sdGuardarFichero.Filter = "Archivos de Texto|*.txt"
        Me.sdGuardarFichero.Title = "Indicar la Ruta del Fichero a Generar"
        '
        'tComp
        '
        Me.tComp.Interval = 200
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnEliminar, Me.ToolStripSeparator2, Me.ToolStripButton2, Me.ToolStripButton3, Me.btnCobrado, Me.btnContabilidad, Me.btnRemesar, Me.btnDevolucion})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1015, 25)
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
        'btnEliminar
        '
        Me.btnEliminar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEliminar.Enabled = False
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(23, 22)
        Me.btnEliminar.ToolTipText = "Eliminar (F5)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImprimirListadoVencimientosToolStripMenuItem, Me.ImprimirRecibosToolStripMenuItem, Me.ImprimirRemesaToolStripMenuItem})
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(32, 22)
        Me.ToolStripButton2.ToolTipText = "Imprimir (F5)"
        '
        'ImprimirListadoVencimientosToolStripMenuItem
        '
        Me.ImprimirListadoVencimientosToolStripMenuItem.Name = "ImprimirListadoVencimientosToolStripMenuItem"
        Me.ImprimirListadoVencimientosToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.ImprimirListadoVencimientosToolStripMenuItem.Text = "Imprimir Listado Vencimientos"
        '
        'ImprimirRecibosToolStripMenuItem
        '
        Me.ImprimirRecibosToolStripMenuItem.Name = "ImprimirRecibosToolStripMenuItem"
        Me.ImprimirRecibosToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.ImprimirRecibosToolStripMenuItem.Text = "Imprimir Recibos"
        '
        'ImprimirRemesaToolStripMenuItem
        '
        Me.ImprimirRemesaToolStripMenuItem.Name = "ImprimirRemesaToolStripMenuItem"
        Me.ImprimirRemesaToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.ImprimirRemesaToolStripMenuItem.Text = "Imprimir Remesa"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(6, 25)
        '
        'btnCobrado
        '
        Me.btnCobrado.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCobrado.Image = CType(resources.GetObject("btnCobrado.Image"), System.Drawing.Image)
        Me.btnCobrado.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCobrado.Name = "btnCobrado"
        Me.btnCobrado.Size = New System.Drawing.Size(23, 22)
        Me.btnCobrado.Text = "ToolStripButton5"
        Me.btnCobrado.ToolTipText = "Establecer Fecha de Cobro"
        '
        'btnContabilidad
        '
        Me.btnContabilidad.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnContabilidad.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContabilizarDescontabilizarRecepcionToolStripMenuItem, Me.ContabilizadDescontabilizarNegociaciónToolStripMenuItem})
        Me.btnContabilidad.Enabled = False
        Me.btnContabilidad.Image = CType(resources.GetObject("btnContabilidad.Image"), System.Drawing.Image)
        Me.btnContabilidad.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnContabilidad.Name = "btnContabilidad"
        Me.btnContabilidad.Size = New System.Drawing.Size(32, 22)
        Me.btnContabilidad.ToolTipText = "Marca o desmarca un vencimiento como contabilizado (F8)"
        '
        'ContabilizarDescontabilizarRecepcionToolStripMenuItem
        '
        Me.ContabilizarDescontabilizarRecepcionToolStripMenuItem.Name = "ContabilizarDescontabilizarRecepcionToolStripMenuItem"
        Me.ContabilizarDescontabilizarRecepcionToolStripMenuItem.Size = New System.Drawing.Size(295, 22)
        Me.ContabilizarDescontabilizarRecepcionToolStripMenuItem.Text = "Contabilizar/Descontabilizar Recepción"
        '
        'ContabilizadDescontabilizarNegociaciónToolStripMenuItem
        '
        Me.ContabilizadDescontabilizarNegociaciónToolStripMenuItem.Name = "ContabilizadDescontabilizarNegociaciónToolStripMenuItem"
        Me.ContabilizadDescontabilizarNegociaciónToolStripMenuItem.Size = New System.Drawing.Size(295, 22)
        Me.ContabilizadDescontabilizarNegociaciónToolStripMenuItem.Text = "Contabilizad/Descontabilizar Negociación"
        '
        'btnRemesar
        '
        Me.btnRemesar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRemesar.Image = CType(resources.GetObject("btnRemesar.Image"), System.Drawing.Image)
        Me.btnRemesar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRemesar.Name = "btnRemesar"
        Me.btnRemesar.Size = New System.Drawing.Size(23, 22)
        Me.btnRemesar.Text = "ToolStripButton7"
        Me.btnRemesar.ToolTipText = "Generar remesa"
        '
        'btnDevolucion
        '
        Me.btnDevolucion.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDevolucion.Image = CType(resources.GetObject("btnDevolucion.Image"), System.Drawing.Image)
        Me.btnDevolucion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDevolucion.Name = "btnDevolucion"
        Me.btnDevolucion.Size = New System.Drawing.Size(23, 22)
        Me.btnDevolucion.Text = "ToolStripButton8"
        Me.btnDevolucion.ToolTipText = "Devoluciones del Vencimiento"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Contabilizado"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Cont."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "NFactura"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Nº Fra."
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Cliente"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Cliente"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Representante"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Representante"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "FormaPago"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Forma Pago"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 90
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Clase"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Clase"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "NVencimiento"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Nº Vto."
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 90
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "FechaVencimiento"
        DataGridViewCellStyle2.Format = "d"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn8.HeaderText = "F. Vto."
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Total"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn9.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 70
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Cobrado"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn10.HeaderText = "Cobrado"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 70
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "FechaCobro"
        DataGridViewCellStyle5.Format = "d"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn11.HeaderText = "F. Cobro"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 80
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "FechaFactura"
        DataGridViewCellStyle6.Format = "d"
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn12.HeaderText = "F. Fra."
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 80
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "NRemesa"
        DataGridViewCellStyle7.Format = "d"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn13.HeaderText = "Nº Remesa"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 80
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Devuelto"
        DataGridViewCellStyle8.Format = "d"
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn14.HeaderText = "Dev."
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 40
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "NOperarioCobro"
        Me.DataGridViewTextBoxColumn15.HeaderText = "NOperarioCobro"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 80
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "OperarioCobro"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Operario Cobro"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 40
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Observaciones"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Observaciones"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "ContabililizadoAdelanto"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Cont. Adel."
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "ContabilizadaNegociacion"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Cont. Nego."
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'cContabilizado
        '
        Me.cContabilizado.DataPropertyName = "Contabilizado"
        Me.cContabilizado.HeaderText = "Cont."
        Me.cContabilizado.Name = "cContabilizado"
        Me.cContabilizado.ReadOnly = True
        Me.cContabilizado.Width = 50
        '
        'cAdelanto
        '
        Me.cAdelanto.DataPropertyName = "ContabilizadoAdelanto"
        Me.cAdelanto.HeaderText = "Cont. Recep."
        Me.cAdelanto.Name = "cAdelanto"
        Me.cAdelanto.ReadOnly = True
        Me.cAdelanto.Width = 50
        '
        'cNegociacion
        '
        Me.cNegociacion.DataPropertyName = "ContabilizadaNegociacion"
        Me.cNegociacion.HeaderText = "Cont. Nego."
        Me.cNegociacion.Name = "cNegociacion"
        Me.cNegociacion.ReadOnly = True
        Me.cNegociacion.Width = 50
        '
        'cNFactura
        '
        Me.cNFactura.DataPropertyName = "NFactura"
        Me.cNFactura.HeaderText = "Nº Fra."
        Me.cNFactura.Name = "cNFactura"
        Me.cNFactura.ReadOnly = True
        Me.cNFactura.Width = 80
        '
        'cNombreCliente
        '
        Me.cNombreCliente.DataPropertyName = "Cliente"
        Me.cNombreCliente.HeaderText = "Cliente"
        Me.cNombreCliente.Name = "cNombreCliente"
        Me.cNombreCliente.ReadOnly = True
        Me.cNombreCliente.Width = 150
        '
        'cNombreRepresentante
        '
        Me.cNombreRepresentante.DataPropertyName = "Representante"
        Me.cNombreRepresentante.HeaderText = "Representante"
        Me.cNombreRepresentante.Name = "cNombreRepresentante"
        Me.cNombreRepresentante.ReadOnly = True
        '
        'cFormaPago
        '
        Me.cFormaPago.DataPropertyName = "FormaPago"
        Me.cFormaPago.HeaderText = "Forma Pago"
        Me.cFormaPago.Name = "cFormaPago"
        Me.cFormaPago.ReadOnly = True
        Me.cFormaPago.Width = 90
        '
        'cClase
        '
        Me.cClase.DataPropertyName = "Clase"
        Me.cClase.HeaderText = "Clase"
        Me.cClase.Name = "cClase"
        Me.cClase.ReadOnly = True
        '
        'cNVencimiento
        '
        Me.cNVencimiento.DataPropertyName = "NVencimiento"
        Me.cNVencimiento.HeaderText = "Nº Vto."
        Me.cNVencimiento.Name = "cNVencimiento"
        Me.cNVencimiento.ReadOnly = True
        '
        'cFechaVencimiento
        '
        Me.cFechaVencimiento.DataPropertyName = "FechaVencimiento"
        DataGridViewCellStyle9.Format = "d"
        Me.cFechaVencimiento.DefaultCellStyle = DataGridViewCellStyle9
        Me.cFechaVencimiento.HeaderText = "F. Vto."
        Me.cFechaVencimiento.Name = "cFechaVencimiento"
        Me.cFechaVencimiento.ReadOnly = True
        '
        'cTotal
        '
        Me.cTotal.DataPropertyName = "Total"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "N2"
        Me.cTotal.DefaultCellStyle = DataGridViewCellStyle10
        Me.cTotal.HeaderText = "Total"
        Me.cTotal.Name = "cTotal"
        Me.cTotal.ReadOnly = True
        Me.cTotal.Width = 70
        '
        'cCobrado
        '
        Me.cCobrado.DataPropertyName = "CantidadCobrada"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "N2"
        Me.cCobrado.DefaultCellStyle = DataGridViewCellStyle11
        Me.cCobrado.HeaderText = "Cobrado"
        Me.cCobrado.Name = "cCobrado"
        Me.cCobrado.ReadOnly = True
        Me.cCobrado.Width = 70
        '
        'cFechaCobro
        '
        Me.cFechaCobro.DataPropertyName = "FechaCobro"
        DataGridViewCellStyle12.Format = "d"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.cFechaCobro.DefaultCellStyle = DataGridViewCellStyle12
        Me.cFechaCobro.HeaderText = "F. Cobro"
        Me.cFechaCobro.Name = "cFechaCobro"
        Me.cFechaCobro.ReadOnly = True
        Me.cFechaCobro.Width = 80
        '
        'cFechaFactura
        '
        Me.cFechaFactura.DataPropertyName = "FechaFac"
        DataGridViewCellStyle13.Format = "d"
        Me.cFechaFactura.DefaultCellStyle = DataGridViewCellStyle13
        Me.cFechaFactura.HeaderText = "F. Fra."
        Me.cFechaFactura.Name = "cFechaFactura"
        Me.cFechaFactura.ReadOnly = True
        Me.cFechaFactura.Width = 80
        '
        'cNRemesa
        '
        Me.cNRemesa.DataPropertyName = "NRemesa"
        Me.cNRemesa.HeaderText = "Nº Remesa"
        Me.cNRemesa.Name = "cNRemesa"
        Me.cNRemesa.ReadOnly = True
        Me.cNRemesa.Width = 80
        '
        'cDevuelto
        '
        Me.cDevuelto.DataPropertyName = "Devuelto"
        Me.cDevuelto.HeaderText = "Dev."
        Me.cDevuelto.Name = "cDevuelto"
        Me.cDevuelto.ReadOnly = True
        Me.cDevuelto.Width = 40
        '
        'cNOperarioCobro
        '
        Me.cNOperarioCobro.DataPropertyName = "NOperarioCobro"
        Me.cNOperarioCobro.HeaderText = "NOperarioCobro"
        Me.cNOperarioCobro.Name = "cNOperarioCobro"
        Me.cNOperarioCobro.ReadOnly = True
        Me.cNOperarioCobro.Visible = False
        '
        'cOperarioCobro
        '
        Me.cOperarioCobro.DataPropertyName = "OperarioCobro"
        Me.cOperarioCobro.HeaderText = "Operario Cobro"
        Me.cOperarioCobro.Name = "cOperarioCobro"
        Me.cOperarioCobro.ReadOnly = True
        '
        'cObservaciones
        '
        Me.cObservaciones.DataPropertyName = "Observaciones"
        Me.cObservaciones.HeaderText = "Observaciones"
        Me.cObservaciones.Name = "cObservaciones"
        Me.cObservaciones.ReadOnly = True
        '
        'dlgVencimientos2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1015, 675)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "dlgVencimientos2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vencimientos"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgVencimientos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.PanelCobradosPendientes.ResumeLayout(False)
        Me.PanelCobradosPendientes.PerformLayout()
        Me.PanelClase.ResumeLayout(False)
        Me.PanelPagareAlaOrden.ResumeLayout(False)
        Me.PanelPagareAlaOrden.PerformLayout()
        Me.PanelOperarioCobro.ResumeLayout(False)
        Me.PanelOperarioCobro.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
