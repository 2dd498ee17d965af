Partial Class dlgVencimientosFacturasProveedor
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgVencimientosFacturasProveedor))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dgVencimientos = New System.Windows.Forms.DataGridView()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PanelClase = New System.Windows.Forms.Panel()
        Me.PanelPagareAlaOrden = New System.Windows.Forms.Panel()
        Me.cbPagareAlaOrden = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbTipo = New System.Windows.Forms.ComboBox()
        Me.btnSeleccionarTodo = New System.Windows.Forms.Button()
        Me.opNoCobrados = New System.Windows.Forms.RadioButton()
        Me.opCobrados = New System.Windows.Forms.RadioButton()
        Me.chCobrados = New System.Windows.Forms.CheckBox()
        Me.txtNFactura = New System.Windows.Forms.TextBox()
        Me.chTipo = New System.Windows.Forms.CheckBox()
        Me.btnBuscarCliente = New System.Windows.Forms.Button()
        Me.txtNCliente = New System.Windows.Forms.TextBox()
        Me.lblNombre = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtInicioFin = New System.Windows.Forms.DateTimePicker()
        Me.dtInicioDesde = New System.Windows.Forms.DateTimePicker()
        Me.chNFactura = New System.Windows.Forms.CheckBox()
        Me.chFecha = New System.Windows.Forms.CheckBox()
        Me.chCliente = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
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
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnSalir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.miImprimirListadoVencimientos = New System.Windows.Forms.ToolStripMenuItem()
        Me.miImprimirPagaresNorma68 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnCobrado = New System.Windows.Forms.ToolStripButton()
        Me.btnContabilizado = New System.Windows.Forms.ToolStripButton()
        Me.btnRemesar = New System.Windows.Forms.ToolStripButton()
        Me.cContabilizado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNFactura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNombreProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFormaPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cClase = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNVencimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaVencimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCobrado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaCobro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaFactura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNRemesa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgVencimientos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.PanelClase.SuspendLayout()
        Me.PanelPagareAlaOrden.SuspendLayout()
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
        Me.GroupBox1.Location = New System.Drawing.Point(0, 166)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1018, 417)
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
        Me.dgVencimientos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cContabilizado, Me.cNFactura, Me.cNombreProveedor, Me.cFormaPago, Me.cClase, Me.cNVencimiento, Me.cFechaVencimiento, Me.cTotal, Me.cCobrado, Me.cFechaCobro, Me.cFechaFactura, Me.cNRemesa})
        Me.dgVencimientos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgVencimientos.Location = New System.Drawing.Point(3, 17)
        Me.dgVencimientos.Name = "dgVencimientos"
        Me.dgVencimientos.ReadOnly = True
        Me.dgVencimientos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgVencimientos.Size = New System.Drawing.Size(1012, 397)
        Me.dgVencimientos.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PanelClase)
        Me.GroupBox2.Controls.Add(Me.btnSeleccionarTodo)
        Me.GroupBox2.Controls.Add(Me.opNoCobrados)
        Me.GroupBox2.Controls.Add(Me.opCobrados)
        Me.GroupBox2.Controls.Add(Me.chCobrados)
        Me.GroupBox2.Controls.Add(Me.txtNFactura)
        Me.GroupBox2.Controls.Add(Me.chTipo)
        Me.GroupBox2.Controls.Add(Me.btnBuscarCliente)
        Me.GroupBox2.Controls.Add(Me.txtNCliente)
        Me.GroupBox2.Controls.Add(Me.lblNombre)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.dtInicioFin)
        Me.GroupBox2.Controls.Add(Me.dtInicioDesde)
        Me.GroupBox2.Controls.Add(Me.chNFactura)
        Me.GroupBox2.Controls.Add(Me.chFecha)
        Me.GroupBox2.Controls.Add(Me.chCliente)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(0, 25)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1018, 141)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filtro"
        '
        'PanelClase
        '
        Me.PanelClase.Controls.Add(Me.PanelPagareAlaOrden)
        Me.PanelClase.Controls.Add(Me.cmbTipo)
        Me.PanelClase.Location = New System.Drawing.Point(144, 89)
        Me.PanelClase.Name = "PanelClase"
        Me.PanelClase.Size = New System.Drawing.Size(559, 22)
        Me.PanelClase.TabIndex = 178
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
        Me.cmbTipo.TabIndex = 127
        '
        'btnSeleccionarTodo
        '
        Me.btnSeleccionarTodo.BackColor = System.Drawing.Color.White
        Me.btnSeleccionarTodo.Image = CType(resources.GetObject("btnSeleccionarTodo.Image"), System.Drawing.Image)
        Me.btnSeleccionarTodo.Location = New System.Drawing.Point(940, 112)
        Me.btnSeleccionarTodo.Name = "btnSeleccionarTodo"
        Me.btnSeleccionarTodo.Size = New System.Drawing.Size(30, 27)
        Me.btnSeleccionarTodo.TabIndex = 127
        Me.btnSeleccionarTodo.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnSeleccionarTodo, "Seleccionar todo")
        Me.btnSeleccionarTodo.UseVisualStyleBackColor = False
        '
        'opNoCobrados
        '
        Me.opNoCobrados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opNoCobrados.Location = New System.Drawing.Point(252, 117)
        Me.opNoCobrados.Name = "opNoCobrados"
        Me.opNoCobrados.Size = New System.Drawing.Size(147, 18)
        Me.opNoCobrados.TabIndex = 130
        Me.opNoCobrados.Text = "Pendientes de pagar"
        Me.opNoCobrados.Visible = False
        '
        'opCobrados
        '
        Me.opCobrados.Checked = True
        Me.opCobrados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opCobrados.Location = New System.Drawing.Point(144, 117)
        Me.opCobrados.Name = "opCobrados"
        Me.opCobrados.Size = New System.Drawing.Size(99, 18)
        Me.opCobrados.TabIndex = 129
        Me.opCobrados.TabStop = True
        Me.opCobrados.Text = "Pagados"
        Me.opCobrados.Visible = False
        '
        'chCobrados
        '
        Me.chCobrados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCobrados.Location = New System.Drawing.Point(18, 117)
        Me.chCobrados.Name = "chCobrados"
        Me.chCobrados.Size = New System.Drawing.Size(114, 18)
        Me.chCobrados.TabIndex = 128
        Me.chCobrados.Text = "Pagados/Ptes."
        '
        'txtNFactura
        '
        Me.txtNFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNFactura.Location = New System.Drawing.Point(144, 66)
        Me.txtNFactura.MaxLength = 10
        Me.txtNFactura.Name = "txtNFactura"
        Me.txtNFactura.Size = New System.Drawing.Size(90, 21)
        Me.txtNFactura.TabIndex = 8
        Me.txtNFactura.Visible = False
        '
        'chTipo
        '
        Me.chTipo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chTipo.Location = New System.Drawing.Point(18, 93)
        Me.chTipo.Name = "chTipo"
        Me.chTipo.Size = New System.Drawing.Size(65, 15)
        Me.chTipo.TabIndex = 9
        Me.chTipo.Text = "Clase"
        '
        'btnBuscarCliente
        '
        Me.btnBuscarCliente.ImageIndex = 3
        Me.btnBuscarCliente.ImageList = Me.Imagenes
        Me.btnBuscarCliente.Location = New System.Drawing.Point(729, 18)
        Me.btnBuscarCliente.Name = "btnBuscarCliente"
        Me.btnBuscarCliente.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarCliente.TabIndex = 123
        Me.btnBuscarCliente.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnBuscarCliente, "Buscar Proveedor")
        Me.btnBuscarCliente.Visible = False
        '
        'txtNCliente
        '
        Me.txtNCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNCliente.Location = New System.Drawing.Point(144, 18)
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
        Me.lblNombre.Location = New System.Drawing.Point(216, 18)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(507, 21)
        Me.lblNombre.TabIndex = 122
        Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNombre.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(312, 48)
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
        Me.Label3.Location = New System.Drawing.Point(156, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 12)
        Me.Label3.TabIndex = 119
        Me.Label3.Text = "Desde:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Visible = False
        '
        'dtInicioFin
        '
        Me.dtInicioFin.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtInicioFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtInicioFin.Location = New System.Drawing.Point(372, 42)
        Me.dtInicioFin.Name = "dtInicioFin"
        Me.dtInicioFin.Size = New System.Drawing.Size(93, 21)
        Me.dtInicioFin.TabIndex = 6
        Me.dtInicioFin.Visible = False
        '
        'dtInicioDesde
        '
        Me.dtInicioDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtInicioDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtInicioDesde.Location = New System.Drawing.Point(216, 42)
        Me.dtInicioDesde.Name = "dtInicioDesde"
        Me.dtInicioDesde.Size = New System.Drawing.Size(93, 21)
        Me.dtInicioDesde.TabIndex = 5
        Me.dtInicioDesde.Visible = False
        '
        'chNFactura
        '
        Me.chNFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chNFactura.Location = New System.Drawing.Point(18, 69)
        Me.chNFactura.Name = "chNFactura"
        Me.chNFactura.Size = New System.Drawing.Size(99, 15)
        Me.chNFactura.TabIndex = 7
        Me.chNFactura.Text = "Nº Factura"
        '
        'chFecha
        '
        Me.chFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFecha.Location = New System.Drawing.Point(18, 45)
        Me.chFecha.Name = "chFecha"
        Me.chFecha.Size = New System.Drawing.Size(99, 15)
        Me.chFecha.TabIndex = 4
        Me.chFecha.Text = "Fecha"
        '
        'chCliente
        '
        Me.chCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCliente.Location = New System.Drawing.Point(18, 21)
        Me.chCliente.Name = "chCliente"
        Me.chCliente.Size = New System.Drawing.Size(99, 15)
        Me.chCliente.TabIndex = 0
        Me.chCliente.Text = "Proveedor"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 583)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1018, 28)
        Me.Panel3.TabIndex = 3
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.lblTotalCobrado)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.lblTotalNoCobrado)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.lblTotal)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(304, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(714, 28)
        Me.Panel4.TabIndex = 128
        '
        'lblTotalCobrado
        '
        Me.lblTotalCobrado.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalCobrado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalCobrado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCobrado.Location = New System.Drawing.Point(341, 3)
        Me.lblTotalCobrado.Name = "lblTotalCobrado"
        Me.lblTotalCobrado.Size = New System.Drawing.Size(99, 21)
        Me.lblTotalCobrado.TabIndex = 127
        Me.lblTotalCobrado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(245, 6)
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
        Me.lblTotalNoCobrado.Location = New System.Drawing.Point(128, 3)
        Me.lblTotalNoCobrado.Name = "lblTotalNoCobrado"
        Me.lblTotalNoCobrado.Size = New System.Drawing.Size(99, 21)
        Me.lblTotalNoCobrado.TabIndex = 122
        Me.lblTotalNoCobrado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(121, 18)
        Me.Label2.TabIndex = 123
        Me.Label2.Text = "Total No Cobrado:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(455, 6)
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
        Me.lblTotal.Location = New System.Drawing.Point(578, 3)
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
        'PrintDialog1
        '
        '
        'PrintDocument1
        '
        '
        'Timer1
        '
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSalir, Me.ToolStripSeparator1, Me.btnEliminar, Me.ToolStripSeparator2, Me.ToolStripSplitButton1, Me.ToolStripButton3, Me.btnCobrado, Me.btnContabilizado, Me.btnRemesar})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1018, 25)
        Me.ToolStrip1.TabIndex = 128
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnSalir
        '
        Me.btnSalir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(23, 22)
        Me.btnSalir.ToolTipText = "Cerrar la ventana (ESC)"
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
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miImprimirListadoVencimientos, Me.miImprimirPagaresNorma68})
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(32, 22)
        Me.ToolStripSplitButton1.ToolTipText = "Imprimir (F5)"
        '
        'miImprimirListadoVencimientos
        '
        Me.miImprimirListadoVencimientos.Name = "miImprimirListadoVencimientos"
        Me.miImprimirListadoVencimientos.ShortcutKeyDisplayString = "(F6)"
        Me.miImprimirListadoVencimientos.Size = New System.Drawing.Size(246, 22)
        Me.miImprimirListadoVencimientos.Text = "Imprimir"
        '
        'miImprimirPagaresNorma68
        '
        Me.miImprimirPagaresNorma68.Name = "miImprimirPagaresNorma68"
        Me.miImprimirPagaresNorma68.ShortcutKeyDisplayString = "(F7)"
        Me.miImprimirPagaresNorma68.Size = New System.Drawing.Size(246, 22)
        Me.miImprimirPagaresNorma68.Text = "Imprimir Pagares Norma 68"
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
        Me.btnCobrado.ToolTipText = "Establecer Fecha de Cobro (F8)"
        '
        'btnContabilizado
        '
        Me.btnContabilizado.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnContabilizado.Enabled = False
        Me.btnContabilizado.Image = CType(resources.GetObject("btnContabilizado.Image"), System.Drawing.Image)
        Me.btnContabilizado.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnContabilizado.Name = "btnContabilizado"
        Me.btnContabilizado.Size = New System.Drawing.Size(23, 22)
        Me.btnContabilizado.ToolTipText = "Marca o desmarca un vencimiento como contabilizado (F9)"
        '
        'btnRemesar
        '
        Me.btnRemesar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRemesar.Image = CType(resources.GetObject("btnRemesar.Image"), System.Drawing.Image)
        Me.btnRemesar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRemesar.Name = "btnRemesar"
        Me.btnRemesar.Size = New System.Drawing.Size(23, 22)
        Me.btnRemesar.Text = "ToolStripButton7"
        Me.btnRemesar.ToolTipText = "Generar remesa (F10)"
        '
        'cContabilizado
        '
        Me.cContabilizado.DataPropertyName = "Contabilizado"
        Me.cContabilizado.HeaderText = "Cont."
        Me.cContabilizado.Name = "cContabilizado"
        Me.cContabilizado.ReadOnly = True
        Me.cContabilizado.Width = 50
        '
        'cNFactura
        '
        Me.cNFactura.DataPropertyName = "NFactura"
        Me.cNFactura.HeaderText = "Nº Fra."
        Me.cNFactura.Name = "cNFactura"
        Me.cNFactura.ReadOnly = True
        Me.cNFactura.Width = 80
        '
        'cNombreProveedor
        '
        Me.cNombreProveedor.DataPropertyName = "Proveedor"
        Me.cNombreProveedor.HeaderText = "Proveedor"
        Me.cNombreProveedor.Name = "cNombreProveedor"
        Me.cNombreProveedor.ReadOnly = True
        Me.cNombreProveedor.Width = 175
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
        Me.cNVencimiento.Width = 50
        '
        'cFechaVencimiento
        '
        Me.cFechaVencimiento.DataPropertyName = "FechaVencimiento"
        DataGridViewCellStyle2.Format = "d"
        Me.cFechaVencimiento.DefaultCellStyle = DataGridViewCellStyle2
        Me.cFechaVencimiento.HeaderText = "F. Vto."
        Me.cFechaVencimiento.Name = "cFechaVencimiento"
        Me.cFechaVencimiento.ReadOnly = True
        '
        'cTotal
        '
        Me.cTotal.DataPropertyName = "Total"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        Me.cTotal.DefaultCellStyle = DataGridViewCellStyle3
        Me.cTotal.HeaderText = "Total"
        Me.cTotal.Name = "cTotal"
        Me.cTotal.ReadOnly = True
        Me.cTotal.Width = 70
        '
        'cCobrado
        '
        Me.cCobrado.DataPropertyName = "CantidadCobrada"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        Me.cCobrado.DefaultCellStyle = DataGridViewCellStyle4
        Me.cCobrado.HeaderText = "Cobrado"
        Me.cCobrado.Name = "cCobrado"
        Me.cCobrado.ReadOnly = True
        Me.cCobrado.Width = 70
        '
        'cFechaCobro
        '
        Me.cFechaCobro.DataPropertyName = "FechaCobro"
        DataGridViewCellStyle5.Format = "d"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.cFechaCobro.DefaultCellStyle = DataGridViewCellStyle5
        Me.cFechaCobro.HeaderText = "F. Cobro"
        Me.cFechaCobro.Name = "cFechaCobro"
        Me.cFechaCobro.ReadOnly = True
        Me.cFechaCobro.Width = 80
        '
        'cFechaFactura
        '
        Me.cFechaFactura.DataPropertyName = "FechaFactura"
        DataGridViewCellStyle6.Format = "d"
        Me.cFechaFactura.DefaultCellStyle = DataGridViewCellStyle6
        Me.cFechaFactura.HeaderText = "F. Fra."
        Me.cFechaFactura.Name = "cFechaFactura"
        Me.cFechaFactura.ReadOnly = True
        Me.cFechaFactura.Visible = False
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
        'dlgVencimientosFacturasProveedor
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1018, 611)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "dlgVencimientosFacturasProveedor"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vencimientos de Facturas de Proveedor"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgVencimientos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.PanelClase.ResumeLayout(False)
        Me.PanelPagareAlaOrden.ResumeLayout(False)
        Me.PanelPagareAlaOrden.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
