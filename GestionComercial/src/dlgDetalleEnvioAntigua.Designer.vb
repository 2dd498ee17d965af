Partial Class dlgDetalleEnvioAntigua
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgDetalleEnvioAntigua))
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton()
        Me.btnModificar = New System.Windows.Forms.ToolStripButton()
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton()
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnImprimir = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ETIQUETASENVIOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HOJAAGENCIAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.gbCliente = New System.Windows.Forms.GroupBox()
        Me.btnBuscar = New System.Windows.Forms.Button()
        Me.btnClientes = New System.Windows.Forms.Button()
        Me.txtNCliente = New System.Windows.Forms.TextBox()
        Me.lblNombre = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.gbDatosEnvio = New System.Windows.Forms.GroupBox()
        Me.lbNAlbaran = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.chPortes = New System.Windows.Forms.CheckBox()
        Me.chOficial = New System.Windows.Forms.CheckBox()
        Me.txtPrecioVenta = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtPrecioCoste = New System.Windows.Forms.TextBox()
        Me.txtDestino = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnGenerar = New System.Windows.Forms.Button()
        Me.txtNumBultos = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.txtCodPostal = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cbProvincia = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnBuscarProvincia = New System.Windows.Forms.Button()
        Me.btnProvincias = New System.Windows.Forms.Button()
        Me.cbPais = New System.Windows.Forms.ComboBox()
        Me.btnBuscarPais = New System.Windows.Forms.Button()
        Me.btnPaises = New System.Windows.Forms.Button()
        Me.cbPoblacion = New System.Windows.Forms.ComboBox()
        Me.btnBuscarPoblacion = New System.Windows.Forms.Button()
        Me.btnPoblaciones = New System.Windows.Forms.Button()
        Me.txtDestinatario = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cbDirecciones = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnBuscarTransportista = New System.Windows.Forms.Button()
        Me.btnTransportistas = New System.Windows.Forms.Button()
        Me.txtNTransportista = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbTransportista = New System.Windows.Forms.Label()
        Me.dtFechaEntrega = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtNExpedicion = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbEstado = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbCodigo = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtObservaciones = New System.Windows.Forms.TextBox()
        Me.label = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnVerListado = New System.Windows.Forms.Button()
        Me.btnEliminar = New System.Windows.Forms.Button()
        Me.btnAñadir = New System.Windows.Forms.Button()
        Me.lbTotal = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Tabla = New System.Windows.Forms.DataGridView()
        Me.NBulto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ancho = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Hondo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Largo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.metrosCub = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Kilo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTipoBulto = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStrip1.SuspendLayout()
        Me.gbCliente.SuspendLayout()
        Me.gbDatosEnvio.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar, Me.ToolStripSeparator2, Me.btnImprimir})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(856, 25)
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
        Me.btnImprimir.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ETIQUETASENVIOToolStripMenuItem, Me.HOJAAGENCIAToolStripMenuItem})
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(29, 22)
        Me.btnImprimir.ToolTipText = "Imprimir Etiquetas Envio(F5)"
        '
        'ETIQUETASENVIOToolStripMenuItem
        '
        Me.ETIQUETASENVIOToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.ETIQUETASENVIOToolStripMenuItem.Name = "ETIQUETASENVIOToolStripMenuItem"
        Me.ETIQUETASENVIOToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.ETIQUETASENVIOToolStripMenuItem.Text = "ETIQUETAS ENVIO"
        '
        'HOJAAGENCIAToolStripMenuItem
        '
        Me.HOJAAGENCIAToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.HOJAAGENCIAToolStripMenuItem.Name = "HOJAAGENCIAToolStripMenuItem"
        Me.HOJAAGENCIAToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.HOJAAGENCIAToolStripMenuItem.Text = "HOJA AGENCIA"
        '
        'gbCliente
        '
        Me.gbCliente.Controls.Add(Me.btnBuscar)
        Me.gbCliente.Controls.Add(Me.btnClientes)
        Me.gbCliente.Controls.Add(Me.txtNCliente)
        Me.gbCliente.Controls.Add(Me.lblNombre)
        Me.gbCliente.Controls.Add(Me.Label6)
        Me.gbCliente.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbCliente.Location = New System.Drawing.Point(0, 25)
        Me.gbCliente.Name = "gbCliente"
        Me.gbCliente.Size = New System.Drawing.Size(856, 48)
        Me.gbCliente.TabIndex = 0
        Me.gbCliente.TabStop = False
        Me.gbCliente.Text = "Datos del Cliente"
        '
        'btnBuscar
        '
        Me.btnBuscar.BackColor = System.Drawing.Color.White
        Me.btnBuscar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.Location = New System.Drawing.Point(670, 17)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscar.TabIndex = 1
        Me.btnBuscar.UseVisualStyleBackColor = False
        '
        'btnClientes
        '
        Me.btnClientes.BackColor = System.Drawing.Color.White
        Me.btnClientes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClientes.Image = CType(resources.GetObject("btnClientes.Image"), System.Drawing.Image)
        Me.btnClientes.Location = New System.Drawing.Point(703, 17)
        Me.btnClientes.Name = "btnClientes"
        Me.btnClientes.Size = New System.Drawing.Size(27, 21)
        Me.btnClientes.TabIndex = 2
        Me.btnClientes.TabStop = False
        Me.btnClientes.UseVisualStyleBackColor = False
        '
        'txtNCliente
        '
        Me.txtNCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNCliente.Location = New System.Drawing.Point(105, 18)
        Me.txtNCliente.MaxLength = 6
        Me.txtNCliente.Name = "txtNCliente"
        Me.txtNCliente.Size = New System.Drawing.Size(69, 21)
        Me.txtNCliente.TabIndex = 0
        '
        'lblNombre
        '
        Me.lblNombre.BackColor = System.Drawing.SystemColors.Info
        Me.lblNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.Location = New System.Drawing.Point(177, 18)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(487, 21)
        Me.lblNombre.TabIndex = 113
        Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(18, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 15)
        Me.Label6.TabIndex = 112
        Me.Label6.Text = "Cód. Cliente:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbDatosEnvio
        '
        Me.gbDatosEnvio.Controls.Add(Me.lbNAlbaran)
        Me.gbDatosEnvio.Controls.Add(Me.Label19)
        Me.gbDatosEnvio.Controls.Add(Me.chPortes)
        Me.gbDatosEnvio.Controls.Add(Me.chOficial)
        Me.gbDatosEnvio.Controls.Add(Me.txtPrecioVenta)
        Me.gbDatosEnvio.Controls.Add(Me.Label16)
        Me.gbDatosEnvio.Controls.Add(Me.txtPrecioCoste)
        Me.gbDatosEnvio.Controls.Add(Me.txtDestino)
        Me.gbDatosEnvio.Controls.Add(Me.Label14)
        Me.gbDatosEnvio.Controls.Add(Me.btnGenerar)
        Me.gbDatosEnvio.Controls.Add(Me.txtNumBultos)
        Me.gbDatosEnvio.Controls.Add(Me.Label5)
        Me.gbDatosEnvio.Controls.Add(Me.GroupBox7)
        Me.gbDatosEnvio.Controls.Add(Me.dtFechaEntrega)
        Me.gbDatosEnvio.Controls.Add(Me.Label10)
        Me.gbDatosEnvio.Controls.Add(Me.txtNExpedicion)
        Me.gbDatosEnvio.Controls.Add(Me.Label4)
        Me.gbDatosEnvio.Controls.Add(Me.lbEstado)
        Me.gbDatosEnvio.Controls.Add(Me.Label2)
        Me.gbDatosEnvio.Controls.Add(Me.dtFecha)
        Me.gbDatosEnvio.Controls.Add(Me.Label3)
        Me.gbDatosEnvio.Controls.Add(Me.lbCodigo)
        Me.gbDatosEnvio.Controls.Add(Me.Label1)
        Me.gbDatosEnvio.Controls.Add(Me.GroupBox4)
        Me.gbDatosEnvio.Controls.Add(Me.label)
        Me.gbDatosEnvio.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbDatosEnvio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbDatosEnvio.Location = New System.Drawing.Point(0, 73)
        Me.gbDatosEnvio.Name = "gbDatosEnvio"
        Me.gbDatosEnvio.Size = New System.Drawing.Size(856, 364)
        Me.gbDatosEnvio.TabIndex = 1
        Me.gbDatosEnvio.TabStop = False
        Me.gbDatosEnvio.Text = "Datos del Envio"
        '
        'lbNAlbaran
        '
        Me.lbNAlbaran.BackColor = System.Drawing.SystemColors.Info
        Me.lbNAlbaran.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNAlbaran.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNAlbaran.Location = New System.Drawing.Point(259, 16)
        Me.lbNAlbaran.Name = "lbNAlbaran"
        Me.lbNAlbaran.Size = New System.Drawing.Size(77, 21)
        Me.lbNAlbaran.TabIndex = 217
        Me.lbNAlbaran.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(183, 19)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(78, 15)
        Me.Label19.TabIndex = 216
        Me.Label19.Text = "Nº Albarán :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chPortes
        '
        Me.chPortes.AutoSize = True
        Me.chPortes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chPortes.Location = New System.Drawing.Point(737, 104)
        Me.chPortes.Name = "chPortes"
        Me.chPortes.Size = New System.Drawing.Size(112, 17)
        Me.chPortes.TabIndex = 215
        Me.chPortes.Text = "Portes Debidos"
        Me.chPortes.UseVisualStyleBackColor = True
        '
        'chOficial
        '
        Me.chOficial.AutoSize = True
        Me.chOficial.Checked = True
        Me.chOficial.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chOficial.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chOficial.Location = New System.Drawing.Point(737, 76)
        Me.chOficial.Name = "chOficial"
        Me.chOficial.Size = New System.Drawing.Size(106, 17)
        Me.chOficial.TabIndex = 214
        Me.chOficial.Text = "Of. Tipo Envio"
        Me.chOficial.UseVisualStyleBackColor = True
        '
        'txtPrecioVenta
        '
        Me.txtPrecioVenta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecioVenta.Location = New System.Drawing.Point(603, 99)
        Me.txtPrecioVenta.MaxLength = 10
        Me.txtPrecioVenta.Name = "txtPrecioVenta"
        Me.txtPrecioVenta.Size = New System.Drawing.Size(96, 21)
        Me.txtPrecioVenta.TabIndex = 6
        Me.txtPrecioVenta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(507, 101)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(90, 15)
        Me.Label16.TabIndex = 213
        Me.Label16.Text = "Precio Venta :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPrecioCoste
        '
        Me.txtPrecioCoste.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecioCoste.Location = New System.Drawing.Point(397, 99)
        Me.txtPrecioCoste.MaxLength = 10
        Me.txtPrecioCoste.Name = "txtPrecioCoste"
        Me.txtPrecioCoste.Size = New System.Drawing.Size(104, 21)
        Me.txtPrecioCoste.TabIndex = 5
        Me.txtPrecioCoste.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDestino
        '
        Me.txtDestino.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDestino.Location = New System.Drawing.Point(397, 45)
        Me.txtDestino.MaxLength = 200
        Me.txtDestino.Name = "txtDestino"
        Me.txtDestino.Size = New System.Drawing.Size(379, 21)
        Me.txtDestino.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(332, 47)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 15)
        Me.Label14.TabIndex = 210
        Me.Label14.Text = "Destino :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnGenerar
        '
        Me.btnGenerar.Location = New System.Drawing.Point(156, 98)
        Me.btnGenerar.Name = "btnGenerar"
        Me.btnGenerar.Size = New System.Drawing.Size(103, 23)
        Me.btnGenerar.TabIndex = 208
        Me.btnGenerar.Text = "Generar Lista"
        Me.btnGenerar.UseVisualStyleBackColor = True
        '
        'txtNumBultos
        '
        Me.txtNumBultos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumBultos.Location = New System.Drawing.Point(108, 99)
        Me.txtNumBultos.MaxLength = 5
        Me.txtNumBultos.Name = "txtNumBultos"
        Me.txtNumBultos.Size = New System.Drawing.Size(42, 21)
        Me.txtNumBultos.TabIndex = 4
        Me.txtNumBultos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(1, 102)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 15)
        Me.Label5.TabIndex = 206
        Me.Label5.Text = "Nº Bultos :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.txtCodPostal)
        Me.GroupBox7.Controls.Add(Me.Label7)
        Me.GroupBox7.Controls.Add(Me.cbProvincia)
        Me.GroupBox7.Controls.Add(Me.Label11)
        Me.GroupBox7.Controls.Add(Me.Label12)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.btnBuscarProvincia)
        Me.GroupBox7.Controls.Add(Me.btnProvincias)
        Me.GroupBox7.Controls.Add(Me.cbPais)
        Me.GroupBox7.Controls.Add(Me.btnBuscarPais)
        Me.GroupBox7.Controls.Add(Me.btnPaises)
        Me.GroupBox7.Controls.Add(Me.cbPoblacion)
        Me.GroupBox7.Controls.Add(Me.btnBuscarPoblacion)
        Me.GroupBox7.Controls.Add(Me.btnPoblaciones)
        Me.GroupBox7.Controls.Add(Me.txtDestinatario)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.cbDirecciones)
        Me.GroupBox7.Controls.Add(Me.Label9)
        Me.GroupBox7.Controls.Add(Me.btnBuscarTransportista)
        Me.GroupBox7.Controls.Add(Me.btnTransportistas)
        Me.GroupBox7.Controls.Add(Me.txtNTransportista)
        Me.GroupBox7.Controls.Add(Me.Label8)
        Me.GroupBox7.Controls.Add(Me.lbTransportista)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(3, 127)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(850, 175)
        Me.GroupBox7.TabIndex = 7
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Datos Transporte"
        '
        'txtCodPostal
        '
        Me.txtCodPostal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodPostal.Location = New System.Drawing.Point(165, 147)
        Me.txtCodPostal.MaxLength = 20
        Me.txtCodPostal.Name = "txtCodPostal"
        Me.txtCodPostal.Size = New System.Drawing.Size(75, 21)
        Me.txtCodPostal.TabIndex = 216
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(81, 149)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 15)
        Me.Label7.TabIndex = 227
        Me.Label7.Text = "Cód. Postal :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbProvincia
        '
        Me.cbProvincia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbProvincia.Location = New System.Drawing.Point(488, 97)
        Me.cbProvincia.Name = "cbProvincia"
        Me.cbProvincia.Size = New System.Drawing.Size(264, 21)
        Me.cbProvincia.TabIndex = 214
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(421, 100)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 15)
        Me.Label11.TabIndex = 224
        Me.Label11.Text = "Provincia:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(120, 100)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 15)
        Me.Label12.TabIndex = 225
        Me.Label12.Text = "País :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(82, 124)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(77, 15)
        Me.Label13.TabIndex = 226
        Me.Label13.Text = "Población :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnBuscarProvincia
        '
        Me.btnBuscarProvincia.BackColor = System.Drawing.Color.White
        Me.btnBuscarProvincia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarProvincia.Image = CType(resources.GetObject("btnBuscarProvincia.Image"), System.Drawing.Image)
        Me.btnBuscarProvincia.Location = New System.Drawing.Point(758, 98)
        Me.btnBuscarProvincia.Name = "btnBuscarProvincia"
        Me.btnBuscarProvincia.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarProvincia.TabIndex = 220
        Me.btnBuscarProvincia.TabStop = False
        Me.btnBuscarProvincia.UseVisualStyleBackColor = False
        '
        'btnProvincias
        '
        Me.btnProvincias.BackColor = System.Drawing.Color.White
        Me.btnProvincias.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProvincias.Image = CType(resources.GetObject("btnProvincias.Image"), System.Drawing.Image)
        Me.btnProvincias.Location = New System.Drawing.Point(791, 98)
        Me.btnProvincias.Name = "btnProvincias"
        Me.btnProvincias.Size = New System.Drawing.Size(27, 21)
        Me.btnProvincias.TabIndex = 221
        Me.btnProvincias.TabStop = False
        Me.btnProvincias.UseVisualStyleBackColor = False
        '
        'cbPais
        '
        Me.cbPais.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPais.Location = New System.Drawing.Point(165, 97)
        Me.cbPais.Name = "cbPais"
        Me.cbPais.Size = New System.Drawing.Size(196, 21)
        Me.cbPais.TabIndex = 213
        '
        'btnBuscarPais
        '
        Me.btnBuscarPais.BackColor = System.Drawing.Color.White
        Me.btnBuscarPais.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarPais.Image = CType(resources.GetObject("btnBuscarPais.Image"), System.Drawing.Image)
        Me.btnBuscarPais.Location = New System.Drawing.Point(364, 98)
        Me.btnBuscarPais.Name = "btnBuscarPais"
        Me.btnBuscarPais.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarPais.TabIndex = 218
        Me.btnBuscarPais.TabStop = False
        Me.btnBuscarPais.UseVisualStyleBackColor = False
        '
        'btnPaises
        '
        Me.btnPaises.BackColor = System.Drawing.Color.White
        Me.btnPaises.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPaises.Image = CType(resources.GetObject("btnPaises.Image"), System.Drawing.Image)
        Me.btnPaises.Location = New System.Drawing.Point(394, 98)
        Me.btnPaises.Name = "btnPaises"
        Me.btnPaises.Size = New System.Drawing.Size(27, 21)
        Me.btnPaises.TabIndex = 219
        Me.btnPaises.TabStop = False
        Me.btnPaises.UseVisualStyleBackColor = False
        '
        'cbPoblacion
        '
        Me.cbPoblacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPoblacion.Location = New System.Drawing.Point(165, 122)
        Me.cbPoblacion.Name = "cbPoblacion"
        Me.cbPoblacion.Size = New System.Drawing.Size(587, 21)
        Me.cbPoblacion.TabIndex = 215
        '
        'btnBuscarPoblacion
        '
        Me.btnBuscarPoblacion.BackColor = System.Drawing.Color.White
        Me.btnBuscarPoblacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarPoblacion.Image = CType(resources.GetObject("btnBuscarPoblacion.Image"), System.Drawing.Image)
        Me.btnBuscarPoblacion.Location = New System.Drawing.Point(758, 121)
        Me.btnBuscarPoblacion.Name = "btnBuscarPoblacion"
        Me.btnBuscarPoblacion.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarPoblacion.TabIndex = 222
        Me.btnBuscarPoblacion.TabStop = False
        Me.btnBuscarPoblacion.UseVisualStyleBackColor = False
        '
        'btnPoblaciones
        '
        Me.btnPoblaciones.BackColor = System.Drawing.Color.White
        Me.btnPoblaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPoblaciones.Image = CType(resources.GetObject("btnPoblaciones.Image"), System.Drawing.Image)
        Me.btnPoblaciones.Location = New System.Drawing.Point(791, 121)
        Me.btnPoblaciones.Name = "btnPoblaciones"
        Me.btnPoblaciones.Size = New System.Drawing.Size(27, 21)
        Me.btnPoblaciones.TabIndex = 223
        Me.btnPoblaciones.TabStop = False
        Me.btnPoblaciones.UseVisualStyleBackColor = False
        '
        'txtDestinatario
        '
        Me.txtDestinatario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDestinatario.Location = New System.Drawing.Point(165, 44)
        Me.txtDestinatario.MaxLength = 100
        Me.txtDestinatario.Name = "txtDestinatario"
        Me.txtDestinatario.Size = New System.Drawing.Size(482, 21)
        Me.txtDestinatario.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(13, 46)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(146, 15)
        Me.Label17.TabIndex = 212
        Me.Label17.Text = "Nombre Destinatario :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbDirecciones
        '
        Me.cbDirecciones.FormattingEnabled = True
        Me.cbDirecciones.Location = New System.Drawing.Point(165, 71)
        Me.cbDirecciones.Name = "cbDirecciones"
        Me.cbDirecciones.Size = New System.Drawing.Size(482, 21)
        Me.cbDirecciones.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(52, 73)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(107, 15)
        Me.Label9.TabIndex = 159
        Me.Label9.Text = "Direcc. Entrega :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnBuscarTransportista
        '
        Me.btnBuscarTransportista.BackColor = System.Drawing.Color.White
        Me.btnBuscarTransportista.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarTransportista.Image = CType(resources.GetObject("btnBuscarTransportista.Image"), System.Drawing.Image)
        Me.btnBuscarTransportista.Location = New System.Drawing.Point(587, 17)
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
        Me.btnTransportistas.Location = New System.Drawing.Point(620, 17)
        Me.btnTransportistas.Name = "btnTransportistas"
        Me.btnTransportistas.Size = New System.Drawing.Size(27, 21)
        Me.btnTransportistas.TabIndex = 123
        Me.btnTransportistas.TabStop = False
        Me.btnTransportistas.UseVisualStyleBackColor = False
        '
        'txtNTransportista
        '
        Me.txtNTransportista.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNTransportista.Location = New System.Drawing.Point(165, 17)
        Me.txtNTransportista.MaxLength = 5
        Me.txtNTransportista.Name = "txtNTransportista"
        Me.txtNTransportista.Size = New System.Drawing.Size(31, 21)
        Me.txtNTransportista.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(62, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 15)
        Me.Label8.TabIndex = 121
        Me.Label8.Text = "Transportista :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTransportista
        '
        Me.lbTransportista.BackColor = System.Drawing.SystemColors.Info
        Me.lbTransportista.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTransportista.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTransportista.Location = New System.Drawing.Point(202, 17)
        Me.lbTransportista.Name = "lbTransportista"
        Me.lbTransportista.Size = New System.Drawing.Size(377, 21)
        Me.lbTransportista.TabIndex = 120
        Me.lbTransportista.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtFechaEntrega
        '
        Me.dtFechaEntrega.CustomFormat = "dd/MM/yyyy"
        Me.dtFechaEntrega.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaEntrega.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFechaEntrega.Location = New System.Drawing.Point(397, 72)
        Me.dtFechaEntrega.Name = "dtFechaEntrega"
        Me.dtFechaEntrega.Size = New System.Drawing.Size(93, 21)
        Me.dtFechaEntrega.TabIndex = 3
        Me.dtFechaEntrega.Value = New Date(2004, 7, 27, 15, 55, 42, 379)
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(256, 75)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(140, 15)
        Me.Label10.TabIndex = 203
        Me.Label10.Text = "Fecha Prev. Llegada :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNExpedicion
        '
        Me.txtNExpedicion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNExpedicion.Location = New System.Drawing.Point(108, 45)
        Me.txtNExpedicion.MaxLength = 15
        Me.txtNExpedicion.Name = "txtNExpedicion"
        Me.txtNExpedicion.Size = New System.Drawing.Size(121, 21)
        Me.txtNExpedicion.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(1, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 15)
        Me.Label4.TabIndex = 200
        Me.Label4.Text = "Nº Expedición :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbEstado
        '
        Me.lbEstado.BackColor = System.Drawing.SystemColors.Info
        Me.lbEstado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbEstado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEstado.Location = New System.Drawing.Point(397, 17)
        Me.lbEstado.Name = "lbEstado"
        Me.lbEstado.Size = New System.Drawing.Size(379, 21)
        Me.lbEstado.TabIndex = 197
        Me.lbEstado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(342, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 198
        Me.Label2.Text = "Estado :"
        '
        'dtFecha
        '
        Me.dtFecha.CustomFormat = "dd/MM/yyyy"
        Me.dtFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFecha.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFecha.Location = New System.Drawing.Point(108, 72)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Size = New System.Drawing.Size(93, 21)
        Me.dtFecha.TabIndex = 2
        Me.dtFecha.Value = New Date(2004, 7, 27, 15, 55, 42, 379)
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 15)
        Me.Label3.TabIndex = 193
        Me.Label3.Text = "Fecha Envio :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbCodigo
        '
        Me.lbCodigo.BackColor = System.Drawing.SystemColors.Info
        Me.lbCodigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCodigo.Location = New System.Drawing.Point(108, 17)
        Me.lbCodigo.Name = "lbCodigo"
        Me.lbCodigo.Size = New System.Drawing.Size(69, 21)
        Me.lbCodigo.TabIndex = 125
        Me.lbCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 15)
        Me.Label1.TabIndex = 124
        Me.Label1.Text = "Nº Envio :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtObservaciones)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(3, 302)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(850, 59)
        Me.GroupBox4.TabIndex = 8
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Observaciones"
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Location = New System.Drawing.Point(16, 16)
        Me.txtObservaciones.MaxLength = 0
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservaciones.Size = New System.Drawing.Size(616, 37)
        Me.txtObservaciones.TabIndex = 0
        '
        'label
        '
        Me.label.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label.Location = New System.Drawing.Point(306, 101)
        Me.label.Name = "label"
        Me.label.Size = New System.Drawing.Size(90, 15)
        Me.label.TabIndex = 211
        Me.label.Text = "Precio Coste :"
        Me.label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnVerListado)
        Me.GroupBox1.Controls.Add(Me.btnEliminar)
        Me.GroupBox1.Controls.Add(Me.btnAñadir)
        Me.GroupBox1.Controls.Add(Me.lbTotal)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Tabla)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 437)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(856, 191)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Detalle de los Bultos"
        '
        'btnVerListado
        '
        Me.btnVerListado.Location = New System.Drawing.Point(787, 71)
        Me.btnVerListado.Name = "btnVerListado"
        Me.btnVerListado.Size = New System.Drawing.Size(66, 57)
        Me.btnVerListado.TabIndex = 209
        Me.btnVerListado.Text = "Ver Listado Precios"
        Me.btnVerListado.UseVisualStyleBackColor = True
        '
        'btnEliminar
        '
        Me.btnEliminar.BackColor = System.Drawing.Color.White
        Me.btnEliminar.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.Location = New System.Drawing.Point(787, 45)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(27, 24)
        Me.btnEliminar.TabIndex = 129
        Me.btnEliminar.UseVisualStyleBackColor = False
        '
        'btnAñadir
        '
        Me.btnAñadir.BackColor = System.Drawing.Color.White
        Me.btnAñadir.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadir.ForeColor = System.Drawing.Color.Green
        Me.btnAñadir.Image = CType(resources.GetObject("btnAñadir.Image"), System.Drawing.Image)
        Me.btnAñadir.Location = New System.Drawing.Point(787, 20)
        Me.btnAñadir.Name = "btnAñadir"
        Me.btnAñadir.Size = New System.Drawing.Size(27, 24)
        Me.btnAñadir.TabIndex = 128
        Me.btnAñadir.UseVisualStyleBackColor = False
        '
        'lbTotal
        '
        Me.lbTotal.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotal.Location = New System.Drawing.Point(377, 161)
        Me.lbTotal.Name = "lbTotal"
        Me.lbTotal.Size = New System.Drawing.Size(98, 21)
        Me.lbTotal.TabIndex = 127
        Me.lbTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(291, 164)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 15)
        Me.Label15.TabIndex = 126
        Me.Label15.Text = "Total :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Tabla
        '
        Me.Tabla.AllowUserToAddRows = False
        Me.Tabla.AllowUserToDeleteRows = False
        Me.Tabla.AllowUserToOrderColumns = True
        Me.Tabla.AllowUserToResizeColumns = False
        Me.Tabla.AllowUserToResizeRows = False
        Me.Tabla.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NBulto, Me.cCant, Me.Ancho, Me.Hondo, Me.Largo, Me.metrosCub, Me.Kilo, Me.descripcion, Me.cTipoBulto})
        Me.Tabla.Location = New System.Drawing.Point(10, 19)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.RowHeadersWidth = 20
        Me.Tabla.Size = New System.Drawing.Size(771, 139)
        Me.Tabla.TabIndex = 0
        '
        'NBulto
        '
        Me.NBulto.HeaderText = ">"
        Me.NBulto.Name = "NBulto"
        Me.NBulto.ReadOnly = True
        Me.NBulto.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.NBulto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.NBulto.Width = 40
        '
        'cCant
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCant.DefaultCellStyle = DataGridViewCellStyle25
        Me.cCant.HeaderText = "Cant."
        Me.cCant.Name = "cCant"
        Me.cCant.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCant.Width = 70
        '
        'Ancho
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Ancho.DefaultCellStyle = DataGridViewCellStyle26
        Me.Ancho.HeaderText = "Anch."
        Me.Ancho.Name = "Ancho"
        Me.Ancho.Width = 70
        '
        'Hondo
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Hondo.DefaultCellStyle = DataGridViewCellStyle27
        Me.Hondo.HeaderText = "Hondo"
        Me.Hondo.Name = "Hondo"
        Me.Hondo.Width = 70
        '
        'Largo
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Largo.DefaultCellStyle = DataGridViewCellStyle28
        Me.Largo.HeaderText = "Largo"
        Me.Largo.Name = "Largo"
        Me.Largo.Width = 70
        '
        'metrosCub
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.metrosCub.DefaultCellStyle = DataGridViewCellStyle29
        Me.metrosCub.HeaderText = "m3"
        Me.metrosCub.Name = "metrosCub"
        Me.metrosCub.Width = 70
        '
        'Kilo
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Kilo.DefaultCellStyle = DataGridViewCellStyle30
        Me.Kilo.HeaderText = "Kgs."
        Me.Kilo.Name = "Kilo"
        Me.Kilo.Width = 70
        '
        'descripcion
        '
        Me.descripcion.HeaderText = "Descripcion"
        Me.descripcion.MaxInputLength = 100
        Me.descripcion.Name = "descripcion"
        Me.descripcion.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.descripcion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.descripcion.Width = 200
        '
        'cTipoBulto
        '
        Me.cTipoBulto.HeaderText = "Tipo"
        Me.cTipoBulto.Name = "cTipoBulto"
        Me.cTipoBulto.Width = 50
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = ">"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 40
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn2.HeaderText = "Cant."
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 70
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn3.HeaderText = "Anch."
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 70
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn4.HeaderText = "Hondo"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 70
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn5.HeaderText = "Largo"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 70
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn6.HeaderText = "m3"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 70
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn7.HeaderText = "Kgs."
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 70
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Descripcion"
        Me.DataGridViewTextBoxColumn8.MaxInputLength = 100
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Width = 200
        '
        'dlgDetalleEnvioAntigua
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(856, 628)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gbDatosEnvio)
        Me.Controls.Add(Me.gbCliente)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "dlgDetalleEnvioAntigua"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Detalle de Envio"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.gbCliente.ResumeLayout(False)
        Me.gbCliente.PerformLayout()
        Me.gbDatosEnvio.ResumeLayout(False)
        Me.gbDatosEnvio.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
