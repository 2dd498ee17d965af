Partial Class frmInventarioAlmacen
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInventarioAlmacen))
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
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Barra = New System.Windows.Forms.ToolStrip()
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton()
        Me.btnBuscar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnImprimir = New System.Windows.Forms.ToolStripSplitButton()
        Me.btnImprimirInventario = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnImprimirCodigosBarras = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnCerrarInventario = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Tabla = New System.Windows.Forms.DataGridView()
        Me.cUbicacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTalla = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNLote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMedida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cStockApertura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadPreparacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMovimientos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cVerMovimientos = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.cStockActual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cConfirmado = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cPrecio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImporte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbInformacion = New System.Windows.Forms.GroupBox()
        Me.pInformacion = New System.Windows.Forms.Panel()
        Me.btnOcultar = New System.Windows.Forms.Button()
        Me.lbCantidad = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbMedida = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lbColor = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lbTalla = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lbArticulo = New System.Windows.Forms.Label()
        Me.PanelError = New System.Windows.Forms.Panel()
        Me.btnOcultareError = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lbTextoError = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnEliminarPtesConfirmar = New System.Windows.Forms.Button()
        Me.btnEliminarRegistro = New System.Windows.Forms.Button()
        Me.pProgreso = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.BarraProgreso = New System.Windows.Forms.ProgressBar()
        Me.btnAñadirRegistro = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbAltura = New System.Windows.Forms.ComboBox()
        Me.cbAlmacen = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cbPasillo = New System.Windows.Forms.ComboBox()
        Me.cbHilera = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbFechaApertura = New System.Windows.Forms.Label()
        Me.lbFechaCierre = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lbEstado = New System.Windows.Forms.Label()
        Me.lbCodigo = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.bw = New System.ComponentModel.BackgroundWorker()
        Me.TimerLectorPuertoSerie = New System.Windows.Forms.Timer(Me.components)
        Me.TimerPanel = New System.Windows.Forms.Timer(Me.components)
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
        Me.btnFinalizarInventario = New System.Windows.Forms.ToolStripButton()
        Me.Barra.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbInformacion.SuspendLayout()
        Me.pInformacion.SuspendLayout()
        Me.PanelError.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pProgreso.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCerrar
        '
        Me.btnCerrar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(54, 52)
        Me.btnCerrar.Text = "Cerrar"
        Me.btnCerrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCerrar.ToolTipText = "Cancelar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 55)
        '
        'Barra
        '
        Me.Barra.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Barra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnBuscar, Me.ToolStripSeparator3, Me.btnImprimir, Me.btnCerrarInventario, Me.ToolStripSeparator2, Me.btnFinalizarInventario})
        Me.Barra.Location = New System.Drawing.Point(0, 0)
        Me.Barra.Name = "Barra"
        Me.Barra.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.Barra.Size = New System.Drawing.Size(1360, 55)
        Me.Barra.TabIndex = 137
        Me.Barra.Text = "ToolStrip1"
        '
        'btnNuevo
        '
        Me.btnNuevo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevo.Image = CType(resources.GetObject("btnNuevo.Image"), System.Drawing.Image)
        Me.btnNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(124, 52)
        Me.btnNuevo.Text = "Nuevo Inventario"
        Me.btnNuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnBuscar
        '
        Me.btnBuscar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(128, 52)
        Me.btnBuscar.Text = "Buscar Inventario"
        Me.btnBuscar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 55)
        '
        'btnImprimir
        '
        Me.btnImprimir.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnImprimirInventario, Me.btnImprimirCodigosBarras})
        Me.btnImprimir.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(77, 52)
        Me.btnImprimir.Text = "Imprimir"
        Me.btnImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnImprimirInventario
        '
        Me.btnImprimirInventario.Enabled = False
        Me.btnImprimirInventario.Name = "btnImprimirInventario"
        Me.btnImprimirInventario.Size = New System.Drawing.Size(306, 22)
        Me.btnImprimirInventario.Text = "Imprimir Inventario"
        '
        'btnImprimirCodigosBarras
        '
        Me.btnImprimirCodigosBarras.Enabled = False
        Me.btnImprimirCodigosBarras.Name = "btnImprimirCodigosBarras"
        Me.btnImprimirCodigosBarras.Size = New System.Drawing.Size(306, 22)
        Me.btnImprimirCodigosBarras.Text = "Imprimir Códigos Barras Cantidades"
        '
        'btnCerrarInventario
        '
        Me.btnCerrarInventario.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnCerrarInventario.Enabled = False
        Me.btnCerrarInventario.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrarInventario.Image = CType(resources.GetObject("btnCerrarInventario.Image"), System.Drawing.Image)
        Me.btnCerrarInventario.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrarInventario.Name = "btnCerrarInventario"
        Me.btnCerrarInventario.Size = New System.Drawing.Size(174, 52)
        Me.btnCerrarInventario.Text = "Cerrar y Dejar Pendiente"
        Me.btnCerrarInventario.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 55)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Tabla)
        Me.Panel2.Controls.Add(Me.gbInformacion)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 55)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1360, 696)
        Me.Panel2.TabIndex = 139
        '
        'Tabla
        '
        Me.Tabla.AllowUserToAddRows = False
        Me.Tabla.AllowUserToDeleteRows = False
        Me.Tabla.BackgroundColor = System.Drawing.Color.White
        Me.Tabla.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cUbicacion, Me.cReferencia, Me.cNArticulo, Me.cArticulo, Me.cTalla, Me.cColor, Me.cNLote, Me.cMedida, Me.cStockApertura, Me.cCantidad, Me.cCantidadPreparacion, Me.cMovimientos, Me.cVerMovimientos, Me.cStockActual, Me.cConfirmado, Me.cPrecio, Me.cImporte})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Location = New System.Drawing.Point(0, 227)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.RowTemplate.Height = 40
        Me.Tabla.Size = New System.Drawing.Size(1360, 306)
        Me.Tabla.TabIndex = 4
        '
        'cUbicacion
        '
        Me.cUbicacion.HeaderText = "Ubic."
        Me.cUbicacion.Name = "cUbicacion"
        Me.cUbicacion.ReadOnly = True
        Me.cUbicacion.Width = 97
        '
        'cReferencia
        '
        Me.cReferencia.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cReferencia.HeaderText = "Ref."
        Me.cReferencia.Name = "cReferencia"
        Me.cReferencia.Width = 70
        '
        'cNArticulo
        '
        Me.cNArticulo.HeaderText = "NArticulo"
        Me.cNArticulo.Name = "cNArticulo"
        Me.cNArticulo.ReadOnly = True
        Me.cNArticulo.Visible = False
        '
        'cArticulo
        '
        Me.cArticulo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cArticulo.HeaderText = "Artículo"
        Me.cArticulo.Name = "cArticulo"
        Me.cArticulo.ReadOnly = True
        Me.cArticulo.Width = 99
        '
        'cTalla
        '
        Me.cTalla.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cTalla.HeaderText = "Talla"
        Me.cTalla.Name = "cTalla"
        Me.cTalla.ReadOnly = True
        Me.cTalla.Width = 75
        '
        'cColor
        '
        Me.cColor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cColor.HeaderText = "Color"
        Me.cColor.Name = "cColor"
        Me.cColor.ReadOnly = True
        Me.cColor.Width = 79
        '
        'cNLote
        '
        Me.cNLote.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cNLote.HeaderText = "Nº Lote"
        Me.cNLote.Name = "cNLote"
        Me.cNLote.ReadOnly = True
        Me.cNLote.Width = 91
        '
        'cMedida
        '
        Me.cMedida.HeaderText = "Medida"
        Me.cMedida.Name = "cMedida"
        Me.cMedida.ReadOnly = True
        Me.cMedida.Width = 72
        '
        'cStockApertura
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cStockApertura.DefaultCellStyle = DataGridViewCellStyle1
        Me.cStockApertura.HeaderText = "Stock Apertura"
        Me.cStockApertura.Name = "cStockApertura"
        Me.cStockApertura.ReadOnly = True
        Me.cStockApertura.Width = 95
        '
        'cCantidad
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidad.DefaultCellStyle = DataGridViewCellStyle2
        Me.cCantidad.HeaderText = "Cant. Recuent."
        Me.cCantidad.Name = "cCantidad"
        Me.cCantidad.ReadOnly = True
        Me.cCantidad.Width = 95
        '
        'cCantidadPreparacion
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadPreparacion.DefaultCellStyle = DataGridViewCellStyle3
        Me.cCantidadPreparacion.HeaderText = "Cant. Preparac."
        Me.cCantidadPreparacion.Name = "cCantidadPreparacion"
        Me.cCantidadPreparacion.ReadOnly = True
        Me.cCantidadPreparacion.Width = 95
        '
        'cMovimientos
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cMovimientos.DefaultCellStyle = DataGridViewCellStyle4
        Me.cMovimientos.HeaderText = "Movim. (Desde Últ. Rto.)"
        Me.cMovimientos.Name = "cMovimientos"
        Me.cMovimientos.ReadOnly = True
        Me.cMovimientos.Width = 95
        '
        'cVerMovimientos
        '
        Me.cVerMovimientos.HeaderText = ""
        Me.cVerMovimientos.Name = "cVerMovimientos"
        Me.cVerMovimientos.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cVerMovimientos.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'cStockActual
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cStockActual.DefaultCellStyle = DataGridViewCellStyle5
        Me.cStockActual.HeaderText = "Stock Actual"
        Me.cStockActual.Name = "cStockActual"
        Me.cStockActual.ReadOnly = True
        Me.cStockActual.Width = 80
        '
        'cConfirmado
        '
        Me.cConfirmado.HeaderText = "Recuento Confirm."
        Me.cConfirmado.Name = "cConfirmado"
        Me.cConfirmado.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cConfirmado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cConfirmado.Width = 95
        '
        'cPrecio
        '
        Me.cPrecio.HeaderText = "Precio"
        Me.cPrecio.Name = "cPrecio"
        Me.cPrecio.Visible = False
        '
        'cImporte
        '
        Me.cImporte.HeaderText = "Importe"
        Me.cImporte.Name = "cImporte"
        Me.cImporte.Visible = False
        '
        'gbInformacion
        '
        Me.gbInformacion.Controls.Add(Me.pInformacion)
        Me.gbInformacion.Controls.Add(Me.PanelError)
        Me.gbInformacion.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gbInformacion.Location = New System.Drawing.Point(0, 533)
        Me.gbInformacion.Name = "gbInformacion"
        Me.gbInformacion.Size = New System.Drawing.Size(1360, 163)
        Me.gbInformacion.TabIndex = 10
        Me.gbInformacion.TabStop = False
        Me.gbInformacion.Visible = False
        '
        'pInformacion
        '
        Me.pInformacion.Controls.Add(Me.btnOcultar)
        Me.pInformacion.Controls.Add(Me.lbCantidad)
        Me.pInformacion.Controls.Add(Me.Label6)
        Me.pInformacion.Controls.Add(Me.Label13)
        Me.pInformacion.Controls.Add(Me.lbMedida)
        Me.pInformacion.Controls.Add(Me.Label14)
        Me.pInformacion.Controls.Add(Me.lbColor)
        Me.pInformacion.Controls.Add(Me.Label15)
        Me.pInformacion.Controls.Add(Me.lbTalla)
        Me.pInformacion.Controls.Add(Me.Label16)
        Me.pInformacion.Controls.Add(Me.lbArticulo)
        Me.pInformacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pInformacion.Location = New System.Drawing.Point(3, 23)
        Me.pInformacion.Name = "pInformacion"
        Me.pInformacion.Size = New System.Drawing.Size(1354, 137)
        Me.pInformacion.TabIndex = 9
        '
        'btnOcultar
        '
        Me.btnOcultar.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOcultar.Image = CType(resources.GetObject("btnOcultar.Image"), System.Drawing.Image)
        Me.btnOcultar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOcultar.Location = New System.Drawing.Point(1026, 70)
        Me.btnOcultar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnOcultar.Name = "btnOcultar"
        Me.btnOcultar.Size = New System.Drawing.Size(113, 58)
        Me.btnOcultar.TabIndex = 252
        Me.btnOcultar.Text = "Ocultar"
        Me.btnOcultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOcultar.UseVisualStyleBackColor = True
        '
        'lbCantidad
        '
        Me.lbCantidad.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbCantidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCantidad.Font = New System.Drawing.Font("Verdana", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCantidad.Location = New System.Drawing.Point(847, 35)
        Me.lbCantidad.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbCantidad.Name = "lbCantidad"
        Me.lbCantidad.Size = New System.Drawing.Size(174, 93)
        Me.lbCantidad.TabIndex = 251
        Me.lbCantidad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(847, 3)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(135, 32)
        Me.Label6.TabIndex = 250
        Me.Label6.Text = "Cantidad"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(572, 93)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(123, 32)
        Me.Label13.TabIndex = 249
        Me.Label13.Text = "Medida:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbMedida
        '
        Me.lbMedida.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbMedida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMedida.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMedida.Location = New System.Drawing.Point(703, 89)
        Me.lbMedida.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbMedida.Name = "lbMedida"
        Me.lbMedida.Size = New System.Drawing.Size(136, 39)
        Me.lbMedida.TabIndex = 248
        Me.lbMedida.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(42, 93)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(97, 32)
        Me.Label14.TabIndex = 247
        Me.Label14.Text = "Color:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbColor
        '
        Me.lbColor.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbColor.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbColor.Location = New System.Drawing.Point(147, 89)
        Me.lbColor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbColor.Name = "lbColor"
        Me.lbColor.Size = New System.Drawing.Size(165, 39)
        Me.lbColor.TabIndex = 246
        Me.lbColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(314, 93)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(90, 32)
        Me.Label15.TabIndex = 245
        Me.Label15.Text = "Talla:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTalla
        '
        Me.lbTalla.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbTalla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTalla.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTalla.Location = New System.Drawing.Point(412, 89)
        Me.lbTalla.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbTalla.Name = "lbTalla"
        Me.lbTalla.Size = New System.Drawing.Size(153, 39)
        Me.lbTalla.TabIndex = 244
        Me.lbTalla.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(10, 29)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(129, 32)
        Me.Label16.TabIndex = 243
        Me.Label16.Text = "Artículo:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbArticulo
        '
        Me.lbArticulo.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbArticulo.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbArticulo.Location = New System.Drawing.Point(147, 8)
        Me.lbArticulo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbArticulo.Name = "lbArticulo"
        Me.lbArticulo.Size = New System.Drawing.Size(692, 72)
        Me.lbArticulo.TabIndex = 242
        Me.lbArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelError
        '
        Me.PanelError.Controls.Add(Me.btnOcultareError)
        Me.PanelError.Controls.Add(Me.Label17)
        Me.PanelError.Controls.Add(Me.lbTextoError)
        Me.PanelError.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelError.Location = New System.Drawing.Point(3, 23)
        Me.PanelError.Name = "PanelError"
        Me.PanelError.Size = New System.Drawing.Size(1354, 137)
        Me.PanelError.TabIndex = 237
        Me.PanelError.Visible = False
        '
        'btnOcultareError
        '
        Me.btnOcultareError.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOcultareError.Image = CType(resources.GetObject("btnOcultareError.Image"), System.Drawing.Image)
        Me.btnOcultareError.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOcultareError.Location = New System.Drawing.Point(1026, 70)
        Me.btnOcultareError.Margin = New System.Windows.Forms.Padding(4)
        Me.btnOcultareError.Name = "btnOcultareError"
        Me.btnOcultareError.Size = New System.Drawing.Size(113, 58)
        Me.btnOcultareError.TabIndex = 244
        Me.btnOcultareError.Text = "Ocultar"
        Me.btnOcultareError.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOcultareError.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(10, 8)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(357, 29)
        Me.Label17.TabIndex = 240
        Me.Label17.Text = "Error Introduciendo Artículo:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTextoError
        '
        Me.lbTextoError.BackColor = System.Drawing.Color.LightSalmon
        Me.lbTextoError.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTextoError.Font = New System.Drawing.Font("Verdana", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTextoError.Location = New System.Drawing.Point(16, 37)
        Me.lbTextoError.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbTextoError.Name = "lbTextoError"
        Me.lbTextoError.Size = New System.Drawing.Size(1002, 91)
        Me.lbTextoError.TabIndex = 243
        Me.lbTextoError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnEliminarPtesConfirmar)
        Me.Panel1.Controls.Add(Me.btnEliminarRegistro)
        Me.Panel1.Controls.Add(Me.pProgreso)
        Me.Panel1.Controls.Add(Me.btnAñadirRegistro)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 177)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1360, 50)
        Me.Panel1.TabIndex = 7
        '
        'btnEliminarPtesConfirmar
        '
        Me.btnEliminarPtesConfirmar.BackColor = System.Drawing.Color.White
        Me.btnEliminarPtesConfirmar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarPtesConfirmar.Image = CType(resources.GetObject("btnEliminarPtesConfirmar.Image"), System.Drawing.Image)
        Me.btnEliminarPtesConfirmar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEliminarPtesConfirmar.Location = New System.Drawing.Point(260, 6)
        Me.btnEliminarPtesConfirmar.Name = "btnEliminarPtesConfirmar"
        Me.btnEliminarPtesConfirmar.Size = New System.Drawing.Size(174, 38)
        Me.btnEliminarPtesConfirmar.TabIndex = 174
        Me.btnEliminarPtesConfirmar.Text = "Eliminar Artículos No Confirmados"
        Me.btnEliminarPtesConfirmar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEliminarPtesConfirmar.UseVisualStyleBackColor = False
        '
        'btnEliminarRegistro
        '
        Me.btnEliminarRegistro.BackColor = System.Drawing.Color.White
        Me.btnEliminarRegistro.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarRegistro.Image = CType(resources.GetObject("btnEliminarRegistro.Image"), System.Drawing.Image)
        Me.btnEliminarRegistro.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEliminarRegistro.Location = New System.Drawing.Point(101, 6)
        Me.btnEliminarRegistro.Name = "btnEliminarRegistro"
        Me.btnEliminarRegistro.Size = New System.Drawing.Size(154, 38)
        Me.btnEliminarRegistro.TabIndex = 173
        Me.btnEliminarRegistro.Text = "Eliminar Artículos Seleccionados"
        Me.btnEliminarRegistro.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEliminarRegistro.UseVisualStyleBackColor = False
        '
        'pProgreso
        '
        Me.pProgreso.Controls.Add(Me.Label12)
        Me.pProgreso.Controls.Add(Me.BarraProgreso)
        Me.pProgreso.Location = New System.Drawing.Point(446, 12)
        Me.pProgreso.Name = "pProgreso"
        Me.pProgreso.Size = New System.Drawing.Size(516, 26)
        Me.pProgreso.TabIndex = 172
        Me.pProgreso.Visible = False
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(119, 13)
        Me.Label12.TabIndex = 300
        Me.Label12.Text = "Generando Tabla..."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BarraProgreso
        '
        Me.BarraProgreso.Location = New System.Drawing.Point(126, 3)
        Me.BarraProgreso.Name = "BarraProgreso"
        Me.BarraProgreso.Size = New System.Drawing.Size(390, 22)
        Me.BarraProgreso.TabIndex = 0
        '
        'btnAñadirRegistro
        '
        Me.btnAñadirRegistro.BackColor = System.Drawing.Color.White
        Me.btnAñadirRegistro.Enabled = False
        Me.btnAñadirRegistro.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirRegistro.Image = CType(resources.GetObject("btnAñadirRegistro.Image"), System.Drawing.Image)
        Me.btnAñadirRegistro.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAñadirRegistro.Location = New System.Drawing.Point(3, 6)
        Me.btnAñadirRegistro.Name = "btnAñadirRegistro"
        Me.btnAñadirRegistro.Size = New System.Drawing.Size(93, 38)
        Me.btnAñadirRegistro.TabIndex = 171
        Me.btnAñadirRegistro.Text = "Añadir Artículo"
        Me.btnAñadirRegistro.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAñadirRegistro.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.cbAltura)
        Me.GroupBox2.Controls.Add(Me.cbAlmacen)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.cbPasillo)
        Me.GroupBox2.Controls.Add(Me.cbHilera)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 119)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1360, 58)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filtro"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(39, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 18)
        Me.Label4.TabIndex = 299
        Me.Label4.Text = "Almacén:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbAltura
        '
        Me.cbAltura.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAltura.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAltura.FormattingEnabled = True
        Me.cbAltura.Location = New System.Drawing.Point(887, 21)
        Me.cbAltura.Name = "cbAltura"
        Me.cbAltura.Size = New System.Drawing.Size(75, 26)
        Me.cbAltura.TabIndex = 3
        '
        'cbAlmacen
        '
        Me.cbAlmacen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAlmacen.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAlmacen.FormattingEnabled = True
        Me.cbAlmacen.Location = New System.Drawing.Point(133, 21)
        Me.cbAlmacen.Name = "cbAlmacen"
        Me.cbAlmacen.Size = New System.Drawing.Size(348, 26)
        Me.cbAlmacen.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(496, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 18)
        Me.Label8.TabIndex = 294
        Me.Label8.Text = "Pasillo:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbPasillo
        '
        Me.cbPasillo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPasillo.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPasillo.FormattingEnabled = True
        Me.cbPasillo.Location = New System.Drawing.Point(568, 21)
        Me.cbPasillo.Name = "cbPasillo"
        Me.cbPasillo.Size = New System.Drawing.Size(75, 26)
        Me.cbPasillo.TabIndex = 1
        '
        'cbHilera
        '
        Me.cbHilera.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbHilera.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbHilera.FormattingEnabled = True
        Me.cbHilera.Location = New System.Drawing.Point(725, 21)
        Me.cbHilera.Name = "cbHilera"
        Me.cbHilera.Size = New System.Drawing.Size(75, 26)
        Me.cbHilera.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(806, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 15)
        Me.Label9.TabIndex = 298
        Me.Label9.Text = "Altura:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(649, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 15)
        Me.Label10.TabIndex = 296
        Me.Label10.Text = "Hilera:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1360, 119)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Datos del Inventario"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 165.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 789.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lbFechaApertura, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lbFechaCierre, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label7, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label11, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lbEstado, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lbCodigo, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 23)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1354, 91)
        Me.TableLayoutPanel2.TabIndex = 116
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(24, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(173, 30)
        Me.Label3.TabIndex = 110
        Me.Label3.Text = "Fecha Apertura:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label5.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(75, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(122, 30)
        Me.Label5.TabIndex = 111
        Me.Label5.Text = "Código:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbFechaApertura
        '
        Me.lbFechaApertura.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbFechaApertura.BackColor = System.Drawing.Color.LightYellow
        Me.lbFechaApertura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFechaApertura.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFechaApertura.Location = New System.Drawing.Point(200, 31)
        Me.lbFechaApertura.Margin = New System.Windows.Forms.Padding(0)
        Me.lbFechaApertura.Name = "lbFechaApertura"
        Me.lbFechaApertura.Size = New System.Drawing.Size(157, 27)
        Me.lbFechaApertura.TabIndex = 113
        Me.lbFechaApertura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbFechaCierre
        '
        Me.lbFechaCierre.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbFechaCierre.BackColor = System.Drawing.Color.LightYellow
        Me.lbFechaCierre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFechaCierre.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFechaCierre.Location = New System.Drawing.Point(200, 62)
        Me.lbFechaCierre.Margin = New System.Windows.Forms.Padding(0)
        Me.lbFechaCierre.Name = "lbFechaCierre"
        Me.lbFechaCierre.Size = New System.Drawing.Size(157, 27)
        Me.lbFechaCierre.TabIndex = 116
        Me.lbFechaCierre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label7.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(27, 60)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(170, 31)
        Me.Label7.TabIndex = 114
        Me.Label7.Text = "Fecha Cierre:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label11.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(440, 60)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(122, 31)
        Me.Label11.TabIndex = 118
        Me.Label11.Text = "Estado:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbEstado
        '
        Me.lbEstado.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbEstado.BackColor = System.Drawing.Color.LightYellow
        Me.lbEstado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbEstado.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEstado.Location = New System.Drawing.Point(565, 62)
        Me.lbEstado.Margin = New System.Windows.Forms.Padding(0)
        Me.lbEstado.Name = "lbEstado"
        Me.lbEstado.Size = New System.Drawing.Size(232, 27)
        Me.lbEstado.TabIndex = 117
        Me.lbEstado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCodigo
        '
        Me.lbCodigo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbCodigo.BackColor = System.Drawing.Color.LightYellow
        Me.lbCodigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCodigo.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCodigo.Location = New System.Drawing.Point(200, 1)
        Me.lbCodigo.Margin = New System.Windows.Forms.Padding(0)
        Me.lbCodigo.Name = "lbCodigo"
        Me.lbCodigo.Size = New System.Drawing.Size(40, 27)
        Me.lbCodigo.TabIndex = 112
        Me.lbCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(664, 12)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(192, 27)
        Me.TextBox1.TabIndex = 0
        '
        'Timer1
        '
        Me.Timer1.Interval = 10000
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(0, 223)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 100)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 165.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 1028.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 80)
        Me.Label1.TabIndex = 110
        Me.Label1.Text = "Fecha Apertura:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 20)
        Me.Label2.TabIndex = 111
        Me.Label2.Text = "Código:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TimerLectorPuertoSerie
        '
        Me.TimerLectorPuertoSerie.Interval = 200
        '
        'TimerPanel
        '
        Me.TimerPanel.Interval = 5000
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº Pedido"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn1.Width = 130
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle6.Format = "dd/MM/yy"
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn2.HeaderText = "Fecha"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Pedido Proveedor"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 180
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn4.HeaderText = "Proveedor"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Estado"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 85
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Medida"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 78
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn8.HeaderText = "Stock Apertura"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 90
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn9.HeaderText = "Cant. Recuent."
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 90
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn10.HeaderText = "Movim. (Desde Últ. Rto.)"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 95
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn11.HeaderText = "Stock Actual"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 80
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn12.HeaderText = "Precio"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 95
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn13.HeaderText = "Importe"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 80
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Precio"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Importe"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'btnFinalizarInventario
        '
        Me.btnFinalizarInventario.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnFinalizarInventario.Enabled = False
        Me.btnFinalizarInventario.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnFinalizarInventario.Image = CType(resources.GetObject("btnFinalizarInventario.Image"), System.Drawing.Image)
        Me.btnFinalizarInventario.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnFinalizarInventario.Name = "btnFinalizarInventario"
        Me.btnFinalizarInventario.Size = New System.Drawing.Size(136, 52)
        Me.btnFinalizarInventario.Text = "Finalizar Inventario"
        Me.btnFinalizarInventario.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'frmInventarioAlmacen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 751)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Barra)
        Me.Controls.Add(Me.TextBox1)
        Me.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "frmInventarioAlmacen"
        Me.ShowIcon = False
        Me.Text = "Inventario Almacén"
        Me.Barra.ResumeLayout(False)
        Me.Barra.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbInformacion.ResumeLayout(False)
        Me.pInformacion.ResumeLayout(False)
        Me.pInformacion.PerformLayout()
        Me.PanelError.ResumeLayout(False)
        Me.PanelError.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.pProgreso.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
