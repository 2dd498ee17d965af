<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNecesidadesStockArticulos
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNecesidadesStockArticulos))
        DataGridViewCellStyle8 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle9 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgNecesidades = New System.Windows.Forms.DataGridView()
        Me.cNArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSeleccionar = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTalla = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadPendienteServir = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadPendienteRecibir = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadPendienteProducir = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cStockActual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cStockMinimo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadNecesaria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MarcarSeleccionadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesmarcarSeleccionadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnGenerarPedidosOrdenes = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton()
        Me.lbRefTemporada = New System.Windows.Forms.Label()
        Me.btnBuscarTemporada = New System.Windows.Forms.Button()
        Me.lbTemporada = New System.Windows.Forms.Label()
        Me.PanelCalidad = New System.Windows.Forms.Panel()
        Me.lbRefCalidad = New System.Windows.Forms.Label()
        Me.btnBuscarCalidad = New System.Windows.Forms.Button()
        Me.lbCalidad = New System.Windows.Forms.Label()
        Me.PanelTemporada = New System.Windows.Forms.Panel()
        Me.lbRefFamilia = New System.Windows.Forms.Label()
        Me.lbFamilia = New System.Windows.Forms.Label()
        Me.ckCalidad = New System.Windows.Forms.CheckBox()
        Me.btnBuscarFamila = New System.Windows.Forms.Button()
        Me.ckTemporada = New System.Windows.Forms.CheckBox()
        Me.lbCategoria = New System.Windows.Forms.Label()
        Me.btnBuscarCategoria = New System.Windows.Forms.Button()
        Me.ckMarca = New System.Windows.Forms.CheckBox()
        Me.btnBuscarArticulo = New System.Windows.Forms.Button()
        Me.lbRefCategoria = New System.Windows.Forms.Label()
        Me.ckFamilia = New System.Windows.Forms.CheckBox()
        Me.PanelCategoria = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chStocksNegativos = New System.Windows.Forms.CheckBox()
        Me.chTenerEnCuentaStockMinimo = New System.Windows.Forms.CheckBox()
        Me.chTodos = New System.Windows.Forms.CheckBox()
        Me.panelFechaE = New System.Windows.Forms.Panel()
        Me.dtDesdeE = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtHastaE = New System.Windows.Forms.DateTimePicker()
        Me.chFechaE = New System.Windows.Forms.CheckBox()
        Me.chTenerEnCuentaPendienteRecibirProducir = New System.Windows.Forms.CheckBox()
        Me.rbVerArticulosStockBajoMinimo = New System.Windows.Forms.RadioButton()
        Me.rbVerArticulosPedidos = New System.Windows.Forms.RadioButton()
        Me.ckCategoria = New System.Windows.Forms.CheckBox()
        Me.PanelArticulo = New System.Windows.Forms.Panel()
        Me.lbColor = New System.Windows.Forms.Label()
        Me.cbColores = New System.Windows.Forms.ComboBox()
        Me.lbTalla = New System.Windows.Forms.Label()
        Me.cbTallas = New System.Windows.Forms.ComboBox()
        Me.txtRefArticulo = New System.Windows.Forms.TextBox()
        Me.lbNomArticulo = New System.Windows.Forms.Label()
        Me.ckArticulo = New System.Windows.Forms.CheckBox()
        Me.PanelFecha = New System.Windows.Forms.Panel()
        Me.dtDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtHasta = New System.Windows.Forms.DateTimePicker()
        Me.ckFechaCreacion = New System.Windows.Forms.CheckBox()
        Me.btnFiltrar = New System.Windows.Forms.Button()
        Me.PanelMarca = New System.Windows.Forms.Panel()
        Me.lbRefMarca = New System.Windows.Forms.Label()
        Me.btnBuscarMarca = New System.Windows.Forms.Button()
        Me.lbMarca = New System.Windows.Forms.Label()
        Me.PanelFamilia = New System.Windows.Forms.Panel()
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
        CType(Me.dgNecesidades, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelCalidad.SuspendLayout()
        Me.PanelTemporada.SuspendLayout()
        Me.PanelCategoria.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.panelFechaE.SuspendLayout()
        Me.PanelArticulo.SuspendLayout()
        Me.PanelFecha.SuspendLayout()
        Me.PanelMarca.SuspendLayout()
        Me.PanelFamilia.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgNecesidades
        '
        Me.dgNecesidades.AllowUserToAddRows = False
        Me.dgNecesidades.AllowUserToDeleteRows = False
        Me.dgNecesidades.AllowUserToResizeRows = False
        Me.dgNecesidades.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgNecesidades.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgNecesidades.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNArticulo, Me.cSeleccionar, Me.cReferencia, Me.cArticulo, Me.cColor, Me.cTalla, Me.cCantidadPendienteServir, Me.cCantidadPendienteRecibir, Me.cCantidadPendienteProducir, Me.cStockActual, Me.cStockMinimo, Me.cCantidadNecesaria})
        Me.dgNecesidades.ContextMenuStrip = Me.ContextMenuStrip1
        Me.dgNecesidades.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgNecesidades.Location = New System.Drawing.Point(0, 388)
        Me.dgNecesidades.Name = "dgNecesidades"
        Me.dgNecesidades.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgNecesidades.Size = New System.Drawing.Size(1014, 300)
        Me.dgNecesidades.TabIndex = 168
        '
        'cNArticulo
        '
        Me.cNArticulo.DataPropertyName = "NArticulo"
        Me.cNArticulo.FillWeight = 60.0!
        Me.cNArticulo.HeaderText = ">"
        Me.cNArticulo.Name = "cNArticulo"
        Me.cNArticulo.ReadOnly = True
        Me.cNArticulo.Visible = False
        Me.cNArticulo.Width = 50
        '
        'cSeleccionar
        '
        Me.cSeleccionar.DataPropertyName = "Seleccionado"
        Me.cSeleccionar.HeaderText = "Sel."
        Me.cSeleccionar.Name = "cSeleccionar"
        Me.cSeleccionar.Width = 40
        '
        'cReferencia
        '
        Me.cReferencia.DataPropertyName = "Referencia"
        Me.cReferencia.FillWeight = 60.0!
        Me.cReferencia.HeaderText = "Referencia"
        Me.cReferencia.Name = "cReferencia"
        Me.cReferencia.ReadOnly = True
        Me.cReferencia.Width = 80
        '
        'cArticulo
        '
        Me.cArticulo.DataPropertyName = "NombreArticulo"
        Me.cArticulo.FillWeight = 60.0!
        Me.cArticulo.HeaderText = "Artículo"
        Me.cArticulo.Name = "cArticulo"
        Me.cArticulo.ReadOnly = True
        Me.cArticulo.Width = 200
        '
        'cColor
        '
        Me.cColor.DataPropertyName = "Color"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.cColor.DefaultCellStyle = DataGridViewCellStyle1
        Me.cColor.FillWeight = 60.0!
        Me.cColor.HeaderText = "Color"
        Me.cColor.Name = "cColor"
        Me.cColor.ReadOnly = True
        '
        'cTalla
        '
        Me.cTalla.DataPropertyName = "Talla"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cTalla.DefaultCellStyle = DataGridViewCellStyle7
        Me.cTalla.FillWeight = 60.0!
        Me.cTalla.HeaderText = "Talla"
        Me.cTalla.Name = "cTalla"
        Me.cTalla.ReadOnly = True
        '
        'cCantidadPendienteServir
        '
        Me.cCantidadPendienteServir.DataPropertyName = "CantidadPendienteServir"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadPendienteServir.DefaultCellStyle = DataGridViewCellStyle2
        Me.cCantidadPendienteServir.FillWeight = 60.0!
        Me.cCantidadPendienteServir.HeaderText = "Cant. Pend. Servir"
        Me.cCantidadPendienteServir.Name = "cCantidadPendienteServir"
        Me.cCantidadPendienteServir.ReadOnly = True
        Me.cCantidadPendienteServir.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cCantidadPendienteServir.Width = 90
        '
        'cCantidadPendienteRecibir
        '
        Me.cCantidadPendienteRecibir.DataPropertyName = "CantidadPendienteRecibir"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.NullValue = "0"
        Me.cCantidadPendienteRecibir.DefaultCellStyle = DataGridViewCellStyle3
        Me.cCantidadPendienteRecibir.FillWeight = 60.0!
        Me.cCantidadPendienteRecibir.HeaderText = "Cant. Pend. Recibir"
        Me.cCantidadPendienteRecibir.Name = "cCantidadPendienteRecibir"
        Me.cCantidadPendienteRecibir.Width = 90
        '
        'cCantidadPendienteProducir
        '
        Me.cCantidadPendienteProducir.DataPropertyName = "CantidadPendienteProducir"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadPendienteProducir.DefaultCellStyle = DataGridViewCellStyle4
        Me.cCantidadPendienteProducir.HeaderText = "Cant. Pend. Producir"
        Me.cCantidadPendienteProducir.Name = "cCantidadPendienteProducir"
        Me.cCantidadPendienteProducir.ReadOnly = True
        '
        'cStockActual
        '
        Me.cStockActual.DataPropertyName = "StockActual"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cStockActual.DefaultCellStyle = DataGridViewCellStyle5
        Me.cStockActual.HeaderText = "Stock Actual"
        Me.cStockActual.Name = "cStockActual"
        Me.cStockActual.ReadOnly = True
        Me.cStockActual.Width = 80
        '
        'cStockMinimo
        '
        Me.cStockMinimo.DataPropertyName = "StockMinimo"
        Me.cStockMinimo.HeaderText = "Stock Mínimo"
        Me.cStockMinimo.Name = "cStockMinimo"
        Me.cStockMinimo.ReadOnly = True
        Me.cStockMinimo.Visible = False
        Me.cStockMinimo.Width = 70
        '
        'cCantidadNecesaria
        '
        Me.cCantidadNecesaria.DataPropertyName = "CantidadNecesaria"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadNecesaria.DefaultCellStyle = DataGridViewCellStyle6
        Me.cCantidadNecesaria.HeaderText = "Cant. Necesaria"
        Me.cCantidadNecesaria.Name = "cCantidadNecesaria"
        Me.cCantidadNecesaria.ReadOnly = True
        Me.cCantidadNecesaria.Width = 70
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MarcarSeleccionadosToolStripMenuItem, Me.DesmarcarSeleccionadosToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(226, 48)
        '
        'MarcarSeleccionadosToolStripMenuItem
        '
        Me.MarcarSeleccionadosToolStripMenuItem.Image = CType(resources.GetObject("MarcarSeleccionadosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MarcarSeleccionadosToolStripMenuItem.Name = "MarcarSeleccionadosToolStripMenuItem"
        Me.MarcarSeleccionadosToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.MarcarSeleccionadosToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.MarcarSeleccionadosToolStripMenuItem.Text = "Marcar Seleccionados"
        '
        'DesmarcarSeleccionadosToolStripMenuItem
        '
        Me.DesmarcarSeleccionadosToolStripMenuItem.Image = CType(resources.GetObject("DesmarcarSeleccionadosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DesmarcarSeleccionadosToolStripMenuItem.Name = "DesmarcarSeleccionadosToolStripMenuItem"
        Me.DesmarcarSeleccionadosToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.DesmarcarSeleccionadosToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.DesmarcarSeleccionadosToolStripMenuItem.Text = "Desmarcar Seleccionados"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnGenerarPedidosOrdenes, Me.ToolStripSeparator2, Me.btnImprimir})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1014, 38)
        Me.ToolStrip1.TabIndex = 166
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(49, 35)
        Me.btnCerrar.Text = "Cerrar"
        Me.btnCerrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 38)
        '
        'btnGenerarPedidosOrdenes
        '
        Me.btnGenerarPedidosOrdenes.Image = CType(resources.GetObject("btnGenerarPedidosOrdenes.Image"), System.Drawing.Image)
        Me.btnGenerarPedidosOrdenes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGenerarPedidosOrdenes.Name = "btnGenerarPedidosOrdenes"
        Me.btnGenerarPedidosOrdenes.Size = New System.Drawing.Size(153, 35)
        Me.btnGenerarPedidosOrdenes.Text = "Generar Pedidos y Ordenes"
        Me.btnGenerarPedidosOrdenes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnGenerarPedidosOrdenes.ToolTipText = "Generar Pedidos u Ordenes con las Cantidades Necesarias"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 38)
        '
        'btnImprimir
        '
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(57, 35)
        Me.btnImprimir.Text = "Imprimir"
        Me.btnImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnImprimir.ToolTipText = "Imprimir la Tabla Actual"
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
        'PanelCalidad
        '
        Me.PanelCalidad.Controls.Add(Me.lbRefCalidad)
        Me.PanelCalidad.Controls.Add(Me.btnBuscarCalidad)
        Me.PanelCalidad.Controls.Add(Me.lbCalidad)
        Me.PanelCalidad.Location = New System.Drawing.Point(121, 90)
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
        Me.PanelTemporada.Location = New System.Drawing.Point(121, 116)
        Me.PanelTemporada.Name = "PanelTemporada"
        Me.PanelTemporada.Size = New System.Drawing.Size(626, 23)
        Me.PanelTemporada.TabIndex = 289
        Me.PanelTemporada.Visible = False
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
        'ckCalidad
        '
        Me.ckCalidad.AutoSize = True
        Me.ckCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckCalidad.Location = New System.Drawing.Point(7, 93)
        Me.ckCalidad.Name = "ckCalidad"
        Me.ckCalidad.Size = New System.Drawing.Size(69, 17)
        Me.ckCalidad.TabIndex = 3
        Me.ckCalidad.Text = "Calidad"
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
        'ckTemporada
        '
        Me.ckTemporada.AutoSize = True
        Me.ckTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckTemporada.Location = New System.Drawing.Point(7, 118)
        Me.ckTemporada.Name = "ckTemporada"
        Me.ckTemporada.Size = New System.Drawing.Size(91, 17)
        Me.ckTemporada.TabIndex = 4
        Me.ckTemporada.Text = "Temporada"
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
        'ckMarca
        '
        Me.ckMarca.AutoSize = True
        Me.ckMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckMarca.Location = New System.Drawing.Point(7, 67)
        Me.ckMarca.Name = "ckMarca"
        Me.ckMarca.Size = New System.Drawing.Size(60, 17)
        Me.ckMarca.TabIndex = 2
        Me.ckMarca.Text = "Marca"
        '
        'btnBuscarArticulo
        '
        Me.btnBuscarArticulo.Image = CType(resources.GetObject("btnBuscarArticulo.Image"), System.Drawing.Image)
        Me.btnBuscarArticulo.Location = New System.Drawing.Point(117, 2)
        Me.btnBuscarArticulo.Name = "btnBuscarArticulo"
        Me.btnBuscarArticulo.Size = New System.Drawing.Size(27, 24)
        Me.btnBuscarArticulo.TabIndex = 134
        Me.btnBuscarArticulo.TabStop = False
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
        'ckFamilia
        '
        Me.ckFamilia.AutoSize = True
        Me.ckFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckFamilia.Location = New System.Drawing.Point(7, 41)
        Me.ckFamilia.Name = "ckFamilia"
        Me.ckFamilia.Size = New System.Drawing.Size(66, 17)
        Me.ckFamilia.TabIndex = 1
        Me.ckFamilia.Text = "Familia"
        '
        'PanelCategoria
        '
        Me.PanelCategoria.Controls.Add(Me.lbRefCategoria)
        Me.PanelCategoria.Controls.Add(Me.lbCategoria)
        Me.PanelCategoria.Controls.Add(Me.btnBuscarCategoria)
        Me.PanelCategoria.Location = New System.Drawing.Point(121, 12)
        Me.PanelCategoria.Name = "PanelCategoria"
        Me.PanelCategoria.Size = New System.Drawing.Size(626, 23)
        Me.PanelCategoria.TabIndex = 284
        Me.PanelCategoria.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 38)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(1014, 350)
        Me.Panel1.TabIndex = 167
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chStocksNegativos)
        Me.GroupBox1.Controls.Add(Me.chTenerEnCuentaStockMinimo)
        Me.GroupBox1.Controls.Add(Me.chTodos)
        Me.GroupBox1.Controls.Add(Me.panelFechaE)
        Me.GroupBox1.Controls.Add(Me.chFechaE)
        Me.GroupBox1.Controls.Add(Me.chTenerEnCuentaPendienteRecibirProducir)
        Me.GroupBox1.Controls.Add(Me.rbVerArticulosStockBajoMinimo)
        Me.GroupBox1.Controls.Add(Me.rbVerArticulosPedidos)
        Me.GroupBox1.Controls.Add(Me.ckTemporada)
        Me.GroupBox1.Controls.Add(Me.ckCalidad)
        Me.GroupBox1.Controls.Add(Me.ckMarca)
        Me.GroupBox1.Controls.Add(Me.ckFamilia)
        Me.GroupBox1.Controls.Add(Me.ckCategoria)
        Me.GroupBox1.Controls.Add(Me.PanelCategoria)
        Me.GroupBox1.Controls.Add(Me.PanelArticulo)
        Me.GroupBox1.Controls.Add(Me.ckArticulo)
        Me.GroupBox1.Controls.Add(Me.PanelFecha)
        Me.GroupBox1.Controls.Add(Me.ckFechaCreacion)
        Me.GroupBox1.Controls.Add(Me.btnFiltrar)
        Me.GroupBox1.Controls.Add(Me.PanelMarca)
        Me.GroupBox1.Controls.Add(Me.PanelFamilia)
        Me.GroupBox1.Controls.Add(Me.PanelCalidad)
        Me.GroupBox1.Controls.Add(Me.PanelTemporada)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1004, 340)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filtro"
        '
        'chStocksNegativos
        '
        Me.chStocksNegativos.AutoSize = True
        Me.chStocksNegativos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chStocksNegativos.Location = New System.Drawing.Point(569, 203)
        Me.chStocksNegativos.Name = "chStocksNegativos"
        Me.chStocksNegativos.Size = New System.Drawing.Size(148, 17)
        Me.chStocksNegativos.TabIndex = 297
        Me.chStocksNegativos.Text = "Ver Stocks Negativos"
        '
        'chTenerEnCuentaStockMinimo
        '
        Me.chTenerEnCuentaStockMinimo.AutoSize = True
        Me.chTenerEnCuentaStockMinimo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chTenerEnCuentaStockMinimo.Location = New System.Drawing.Point(60, 300)
        Me.chTenerEnCuentaStockMinimo.Name = "chTenerEnCuentaStockMinimo"
        Me.chTenerEnCuentaStockMinimo.Size = New System.Drawing.Size(199, 17)
        Me.chTenerEnCuentaStockMinimo.TabIndex = 296
        Me.chTenerEnCuentaStockMinimo.Text = "Tener en cuenta stock mínimo"
        '
        'chTodos
        '
        Me.chTodos.AutoSize = True
        Me.chTodos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chTodos.Location = New System.Drawing.Point(60, 277)
        Me.chTodos.Name = "chTodos"
        Me.chTodos.Size = New System.Drawing.Size(338, 17)
        Me.chTodos.TabIndex = 295
        Me.chTodos.Text = "Ver todos incluidos los que no tienen stock insuficiente"
        '
        'panelFechaE
        '
        Me.panelFechaE.Controls.Add(Me.dtDesdeE)
        Me.panelFechaE.Controls.Add(Me.Label1)
        Me.panelFechaE.Controls.Add(Me.Label3)
        Me.panelFechaE.Controls.Add(Me.dtHastaE)
        Me.panelFechaE.Location = New System.Drawing.Point(174, 247)
        Me.panelFechaE.Name = "panelFechaE"
        Me.panelFechaE.Size = New System.Drawing.Size(409, 26)
        Me.panelFechaE.TabIndex = 294
        Me.panelFechaE.Visible = False
        '
        'dtDesdeE
        '
        Me.dtDesdeE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesdeE.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesdeE.Location = New System.Drawing.Point(57, 4)
        Me.dtDesdeE.Name = "dtDesdeE"
        Me.dtDesdeE.Size = New System.Drawing.Size(95, 21)
        Me.dtDesdeE.TabIndex = 0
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
        'dtHastaE
        '
        Me.dtHastaE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHastaE.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHastaE.Location = New System.Drawing.Point(210, 4)
        Me.dtHastaE.Name = "dtHastaE"
        Me.dtHastaE.Size = New System.Drawing.Size(95, 21)
        Me.dtHastaE.TabIndex = 1
        '
        'chFechaE
        '
        Me.chFechaE.AutoSize = True
        Me.chFechaE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFechaE.Location = New System.Drawing.Point(60, 254)
        Me.chFechaE.Name = "chFechaE"
        Me.chFechaE.Size = New System.Drawing.Size(107, 17)
        Me.chFechaE.TabIndex = 293
        Me.chFechaE.Text = "Fecha Entrega"
        '
        'chTenerEnCuentaPendienteRecibirProducir
        '
        Me.chTenerEnCuentaPendienteRecibirProducir.AutoSize = True
        Me.chTenerEnCuentaPendienteRecibirProducir.Location = New System.Drawing.Point(259, 321)
        Me.chTenerEnCuentaPendienteRecibirProducir.Name = "chTenerEnCuentaPendienteRecibirProducir"
        Me.chTenerEnCuentaPendienteRecibirProducir.Size = New System.Drawing.Size(311, 17)
        Me.chTenerEnCuentaPendienteRecibirProducir.TabIndex = 292
        Me.chTenerEnCuentaPendienteRecibirProducir.Text = "Tener en Cuenta Cantidades Pendientes de Recibir-Producir"
        Me.chTenerEnCuentaPendienteRecibirProducir.UseVisualStyleBackColor = True
        Me.chTenerEnCuentaPendienteRecibirProducir.Visible = False
        '
        'rbVerArticulosStockBajoMinimo
        '
        Me.rbVerArticulosStockBajoMinimo.AutoSize = True
        Me.rbVerArticulosStockBajoMinimo.Location = New System.Drawing.Point(21, 320)
        Me.rbVerArticulosStockBajoMinimo.Name = "rbVerArticulosStockBajoMinimo"
        Me.rbVerArticulosStockBajoMinimo.Size = New System.Drawing.Size(198, 17)
        Me.rbVerArticulosStockBajoMinimo.TabIndex = 291
        Me.rbVerArticulosStockBajoMinimo.Text = "Ver Artículos con Stock Bajo Minimo"
        Me.rbVerArticulosStockBajoMinimo.UseVisualStyleBackColor = True
        '
        'rbVerArticulosPedidos
        '
        Me.rbVerArticulosPedidos.AutoSize = True
        Me.rbVerArticulosPedidos.Checked = True
        Me.rbVerArticulosPedidos.Location = New System.Drawing.Point(21, 231)
        Me.rbVerArticulosPedidos.Name = "rbVerArticulosPedidos"
        Me.rbVerArticulosPedidos.Size = New System.Drawing.Size(251, 17)
        Me.rbVerArticulosPedidos.TabIndex = 290
        Me.rbVerArticulosPedidos.TabStop = True
        Me.rbVerArticulosPedidos.Text = "Ver Artículos en Pedidos con Stock Insuficiente"
        Me.rbVerArticulosPedidos.UseVisualStyleBackColor = True
        '
        'ckCategoria
        '
        Me.ckCategoria.AutoSize = True
        Me.ckCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckCategoria.Location = New System.Drawing.Point(7, 16)
        Me.ckCategoria.Name = "ckCategoria"
        Me.ckCategoria.Size = New System.Drawing.Size(82, 17)
        Me.ckCategoria.TabIndex = 0
        Me.ckCategoria.Text = "Categoría"
        '
        'PanelArticulo
        '
        Me.PanelArticulo.Controls.Add(Me.lbColor)
        Me.PanelArticulo.Controls.Add(Me.cbColores)
        Me.PanelArticulo.Controls.Add(Me.lbTalla)
        Me.PanelArticulo.Controls.Add(Me.cbTallas)
        Me.PanelArticulo.Controls.Add(Me.btnBuscarArticulo)
        Me.PanelArticulo.Controls.Add(Me.txtRefArticulo)
        Me.PanelArticulo.Controls.Add(Me.lbNomArticulo)
        Me.PanelArticulo.Location = New System.Drawing.Point(121, 141)
        Me.PanelArticulo.Name = "PanelArticulo"
        Me.PanelArticulo.Size = New System.Drawing.Size(626, 52)
        Me.PanelArticulo.TabIndex = 6
        Me.PanelArticulo.Visible = False
        '
        'lbColor
        '
        Me.lbColor.AutoSize = True
        Me.lbColor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbColor.Location = New System.Drawing.Point(303, 31)
        Me.lbColor.Name = "lbColor"
        Me.lbColor.Size = New System.Drawing.Size(47, 13)
        Me.lbColor.TabIndex = 206
        Me.lbColor.Text = "Color :"
        '
        'cbColores
        '
        Me.cbColores.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbColores.FormattingEnabled = True
        Me.cbColores.Location = New System.Drawing.Point(356, 28)
        Me.cbColores.Name = "cbColores"
        Me.cbColores.Size = New System.Drawing.Size(228, 21)
        Me.cbColores.TabIndex = 204
        '
        'lbTalla
        '
        Me.lbTalla.AutoSize = True
        Me.lbTalla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTalla.Location = New System.Drawing.Point(10, 31)
        Me.lbTalla.Name = "lbTalla"
        Me.lbTalla.Size = New System.Drawing.Size(43, 13)
        Me.lbTalla.TabIndex = 205
        Me.lbTalla.Text = "Talla :"
        '
        'cbTallas
        '
        Me.cbTallas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTallas.FormattingEnabled = True
        Me.cbTallas.Location = New System.Drawing.Point(59, 28)
        Me.cbTallas.Name = "cbTallas"
        Me.cbTallas.Size = New System.Drawing.Size(228, 21)
        Me.cbTallas.TabIndex = 203
        '
        'txtRefArticulo
        '
        Me.txtRefArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefArticulo.Location = New System.Drawing.Point(3, 4)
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
        Me.lbNomArticulo.Location = New System.Drawing.Point(150, 4)
        Me.lbNomArticulo.Name = "lbNomArticulo"
        Me.lbNomArticulo.Size = New System.Drawing.Size(434, 21)
        Me.lbNomArticulo.TabIndex = 135
        Me.lbNomArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ckArticulo
        '
        Me.ckArticulo.AutoSize = True
        Me.ckArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckArticulo.Location = New System.Drawing.Point(7, 148)
        Me.ckArticulo.Name = "ckArticulo"
        Me.ckArticulo.Size = New System.Drawing.Size(69, 17)
        Me.ckArticulo.TabIndex = 5
        Me.ckArticulo.Text = "Artículo"
        '
        'PanelFecha
        '
        Me.PanelFecha.Controls.Add(Me.dtDesde)
        Me.PanelFecha.Controls.Add(Me.Label2)
        Me.PanelFecha.Controls.Add(Me.Label4)
        Me.PanelFecha.Controls.Add(Me.dtHasta)
        Me.PanelFecha.Location = New System.Drawing.Point(121, 199)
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
        'ckFechaCreacion
        '
        Me.ckFechaCreacion.AutoSize = True
        Me.ckFechaCreacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckFechaCreacion.Location = New System.Drawing.Point(7, 206)
        Me.ckFechaCreacion.Name = "ckFechaCreacion"
        Me.ckFechaCreacion.Size = New System.Drawing.Size(114, 17)
        Me.ckFechaCreacion.TabIndex = 7
        Me.ckFechaCreacion.Text = "Fecha Creación"
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Image = CType(resources.GetObject("btnFiltrar.Image"), System.Drawing.Image)
        Me.btnFiltrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrar.Location = New System.Drawing.Point(624, 299)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(123, 38)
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
        Me.PanelMarca.Location = New System.Drawing.Point(121, 64)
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
        Me.PanelFamilia.Location = New System.Drawing.Point(121, 38)
        Me.PanelFamilia.Name = "PanelFamilia"
        Me.PanelFamilia.Size = New System.Drawing.Size(626, 23)
        Me.PanelFamilia.TabIndex = 287
        Me.PanelFamilia.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "NArticulo"
        Me.DataGridViewTextBoxColumn1.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = ">"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Referencia"
        Me.DataGridViewTextBoxColumn2.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "NombreArticulo"
        Me.DataGridViewTextBoxColumn3.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 330
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Color"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn4.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Talla"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn5.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "CantidadPendienteServir"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.NullValue = "0"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn6.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Valor"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn6.Width = 90
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "CantidadPendienteRecibir"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.NullValue = "0"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn7.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn7.HeaderText = "Cant. Pend. Recibir"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 90
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "CantidadPendienteProducir"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn8.HeaderText = "Cant. Pend. Producir"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "StockActual"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn9.HeaderText = "Stock Actual"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "StockMinimo"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Stock Mínimo"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 70
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "CantidadNecesaria"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn11.HeaderText = "Cant. Necesaria"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 70
        '
        'frmNecesidadesStockArticulos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1014, 688)
        Me.ControlBox = False
        Me.Controls.Add(Me.dgNecesidades)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.KeyPreview = True
        Me.Name = "frmNecesidadesStockArticulos"
        Me.Text = "Necesidades de Stock de Artículos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dgNecesidades, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.PanelCalidad.ResumeLayout(False)
        Me.PanelTemporada.ResumeLayout(False)
        Me.PanelCategoria.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.panelFechaE.ResumeLayout(False)
        Me.PanelArticulo.ResumeLayout(False)
        Me.PanelArticulo.PerformLayout()
        Me.PanelFecha.ResumeLayout(False)
        Me.PanelMarca.ResumeLayout(False)
        Me.PanelFamilia.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgNecesidades As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnGenerarPedidosOrdenes As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents lbRefTemporada As System.Windows.Forms.Label
    Friend WithEvents btnBuscarTemporada As System.Windows.Forms.Button
    Friend WithEvents lbTemporada As System.Windows.Forms.Label
    Friend WithEvents PanelCalidad As System.Windows.Forms.Panel
    Friend WithEvents lbRefCalidad As System.Windows.Forms.Label
    Friend WithEvents btnBuscarCalidad As System.Windows.Forms.Button
    Friend WithEvents lbCalidad As System.Windows.Forms.Label
    Friend WithEvents PanelTemporada As System.Windows.Forms.Panel
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbRefFamilia As System.Windows.Forms.Label
    Friend WithEvents lbFamilia As System.Windows.Forms.Label
    Friend WithEvents ckCalidad As System.Windows.Forms.CheckBox
    Friend WithEvents btnBuscarFamila As System.Windows.Forms.Button
    Friend WithEvents ckTemporada As System.Windows.Forms.CheckBox
    Friend WithEvents lbCategoria As System.Windows.Forms.Label
    Friend WithEvents btnBuscarCategoria As System.Windows.Forms.Button
    Friend WithEvents ckMarca As System.Windows.Forms.CheckBox
    Friend WithEvents btnBuscarArticulo As System.Windows.Forms.Button
    Friend WithEvents lbRefCategoria As System.Windows.Forms.Label
    Friend WithEvents ckFamilia As System.Windows.Forms.CheckBox
    Friend WithEvents PanelCategoria As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ckCategoria As System.Windows.Forms.CheckBox
    Friend WithEvents PanelArticulo As System.Windows.Forms.Panel
    Friend WithEvents txtRefArticulo As System.Windows.Forms.TextBox
    Friend WithEvents lbNomArticulo As System.Windows.Forms.Label
    Friend WithEvents ckArticulo As System.Windows.Forms.CheckBox
    Friend WithEvents PanelFecha As System.Windows.Forms.Panel
    Friend WithEvents dtDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents ckFechaCreacion As System.Windows.Forms.CheckBox
    Friend WithEvents btnFiltrar As System.Windows.Forms.Button
    Friend WithEvents PanelMarca As System.Windows.Forms.Panel
    Friend WithEvents lbRefMarca As System.Windows.Forms.Label
    Friend WithEvents btnBuscarMarca As System.Windows.Forms.Button
    Friend WithEvents lbMarca As System.Windows.Forms.Label
    Friend WithEvents PanelFamilia As System.Windows.Forms.Panel
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rbVerArticulosPedidos As System.Windows.Forms.RadioButton
    Friend WithEvents rbVerArticulosStockBajoMinimo As System.Windows.Forms.RadioButton
    Friend WithEvents chTenerEnCuentaPendienteRecibirProducir As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MarcarSeleccionadosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesmarcarSeleccionadosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cNArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cSeleccionar As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cReferencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadPendienteServir As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadPendienteRecibir As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadPendienteProducir As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStockActual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStockMinimo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadNecesaria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents panelFechaE As System.Windows.Forms.Panel
    Friend WithEvents dtDesdeE As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtHastaE As System.Windows.Forms.DateTimePicker
    Friend WithEvents chFechaE As System.Windows.Forms.CheckBox
    Friend WithEvents chTodos As System.Windows.Forms.CheckBox
    Friend WithEvents chTenerEnCuentaStockMinimo As System.Windows.Forms.CheckBox
    Friend WithEvents lbColor As System.Windows.Forms.Label
    Friend WithEvents cbColores As System.Windows.Forms.ComboBox
    Friend WithEvents lbTalla As System.Windows.Forms.Label
    Friend WithEvents cbTallas As System.Windows.Forms.ComboBox
    Friend WithEvents chStocksNegativos As System.Windows.Forms.CheckBox
End Class
