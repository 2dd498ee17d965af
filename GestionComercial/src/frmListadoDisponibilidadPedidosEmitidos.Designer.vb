<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListadoDisponibilidadPedidosEmitidos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListadoDisponibilidadPedidosEmitidos))
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PanelImporteDisponible = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbTotalImporteDisponible = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lbTotalImporte = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbTotalImportePendiente = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ckPedidosImpDisponible = New System.Windows.Forms.CheckBox()
        Me.ckNPedido = New System.Windows.Forms.CheckBox()
        Me.txtNPedido = New System.Windows.Forms.TextBox()
        Me.PanelFechaEntrega = New System.Windows.Forms.Panel()
        Me.dtDesdeEntrega = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dtHastaEntrega = New System.Windows.Forms.DateTimePicker()
        Me.ckFechaEntrega = New System.Windows.Forms.CheckBox()
        Me.PanelFamilia = New System.Windows.Forms.Panel()
        Me.lbFamilia = New System.Windows.Forms.Label()
        Me.btnBuscarFamilia = New System.Windows.Forms.Button()
        Me.chRepresentante = New System.Windows.Forms.CheckBox()
        Me.btnBuscarRepresentante = New System.Windows.Forms.Button()
        Me.txtRepresentante = New System.Windows.Forms.TextBox()
        Me.PanelFechaPedido = New System.Windows.Forms.Panel()
        Me.dtDesdePedido = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtHastaPedido = New System.Windows.Forms.DateTimePicker()
        Me.ckFechaPedido = New System.Windows.Forms.CheckBox()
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
        Me.lbCategoria = New System.Windows.Forms.Label()
        Me.btnBuscarCategoria = New System.Windows.Forms.Button()
        Me.PanelArticulo = New System.Windows.Forms.Panel()
        Me.btnBuscarArticulos = New System.Windows.Forms.Button()
        Me.txtRefArticulo = New System.Windows.Forms.TextBox()
        Me.lbNomArticulo = New System.Windows.Forms.Label()
        Me.ckArticulo = New System.Windows.Forms.CheckBox()
        Me.btnFiltrar = New System.Windows.Forms.Button()
        Me.PanelMarca = New System.Windows.Forms.Panel()
        Me.btnBuscarMarca = New System.Windows.Forms.Button()
        Me.lbMarca = New System.Windows.Forms.Label()
        Me.PanelCalidad = New System.Windows.Forms.Panel()
        Me.btnBuscarCalidad = New System.Windows.Forms.Button()
        Me.lbCalidad = New System.Windows.Forms.Label()
        Me.PanelTemporada = New System.Windows.Forms.Panel()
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
        Me.lbEspera = New System.Windows.Forms.Label()
        Me.cNPedido = New AdvancedDataGridView.TreeGridColumn()
        Me.cNCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNombreCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNRepresentante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNombreRepresentante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaPedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaEntrega = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cEstado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImporteTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImporteServido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImportePendiente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImporteDisponible = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStrip1.SuspendLayout
        Me.GroupBox2.SuspendLayout
        Me.PanelImporteDisponible.SuspendLayout
        Me.GroupBox1.SuspendLayout
        Me.PanelFechaEntrega.SuspendLayout
        Me.PanelFamilia.SuspendLayout
        Me.PanelFechaPedido.SuspendLayout
        Me.pCliente.SuspendLayout
        Me.PanelCategoria.SuspendLayout
        Me.PanelArticulo.SuspendLayout
        Me.PanelMarca.SuspendLayout
        Me.PanelCalidad.SuspendLayout
        Me.PanelTemporada.SuspendLayout
        CType(Me.TreeGrid,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnImprimir})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(987, 25)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"),System.Drawing.Image)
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
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"),System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimir.ToolTipText = "Imprimir"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PanelImporteDisponible)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.lbTotalImporte)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.lbTotalImportePendiente)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Location = New System.Drawing.Point(0, 616)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(987, 45)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = false
        Me.GroupBox2.Text = "Totales"
        '
        'PanelImporteDisponible
        '
        Me.PanelImporteDisponible.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.PanelImporteDisponible.Controls.Add(Me.Label12)
        Me.PanelImporteDisponible.Controls.Add(Me.lbTotalImporteDisponible)
        Me.PanelImporteDisponible.Location = New System.Drawing.Point(745, 14)
        Me.PanelImporteDisponible.Name = "PanelImporteDisponible"
        Me.PanelImporteDisponible.Size = New System.Drawing.Size(234, 28)
        Me.PanelImporteDisponible.TabIndex = 168
        Me.PanelImporteDisponible.Visible = false
        '
        'Label12
        '
        Me.Label12.AutoSize = true
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(117, 13)
        Me.Label12.TabIndex = 162
        Me.Label12.Text = "T. Imp. Disponible:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalImporteDisponible
        '
        Me.lbTotalImporteDisponible.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalImporteDisponible.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalImporteDisponible.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbTotalImporteDisponible.Location = New System.Drawing.Point(129, 2)
        Me.lbTotalImporteDisponible.Name = "lbTotalImporteDisponible"
        Me.lbTotalImporteDisponible.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalImporteDisponible.TabIndex = 161
        Me.lbTotalImporteDisponible.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = true
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label11.Location = New System.Drawing.Point(289, 19)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 13)
        Me.Label11.TabIndex = 167
        Me.Label11.Text = "T. Importe:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalImporte
        '
        Me.lbTotalImporte.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lbTotalImporte.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalImporte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalImporte.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbTotalImporte.Location = New System.Drawing.Point(368, 15)
        Me.lbTotalImporte.Name = "lbTotalImporte"
        Me.lbTotalImporte.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalImporte.TabIndex = 166
        Me.lbTotalImporte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = true
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label10.Location = New System.Drawing.Point(501, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(114, 13)
        Me.Label10.TabIndex = 165
        Me.Label10.Text = "T. Imp. Pendiente:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalImportePendiente
        '
        Me.lbTotalImportePendiente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lbTotalImportePendiente.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalImportePendiente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalImportePendiente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbTotalImportePendiente.Location = New System.Drawing.Point(621, 16)
        Me.lbTotalImportePendiente.Name = "lbTotalImportePendiente"
        Me.lbTotalImportePendiente.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalImportePendiente.TabIndex = 164
        Me.lbTotalImportePendiente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ckPedidosImpDisponible)
        Me.GroupBox1.Controls.Add(Me.ckNPedido)
        Me.GroupBox1.Controls.Add(Me.txtNPedido)
        Me.GroupBox1.Controls.Add(Me.PanelFechaEntrega)
        Me.GroupBox1.Controls.Add(Me.ckFechaEntrega)
        Me.GroupBox1.Controls.Add(Me.PanelFamilia)
        Me.GroupBox1.Controls.Add(Me.chRepresentante)
        Me.GroupBox1.Controls.Add(Me.btnBuscarRepresentante)
        Me.GroupBox1.Controls.Add(Me.txtRepresentante)
        Me.GroupBox1.Controls.Add(Me.PanelFechaPedido)
        Me.GroupBox1.Controls.Add(Me.ckFechaPedido)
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
        Me.GroupBox1.Size = New System.Drawing.Size(987, 272)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = false
        Me.GroupBox1.Text = "Filtro"
        '
        'ckPedidosImpDisponible
        '
        Me.ckPedidosImpDisponible.AutoSize = true
        Me.ckPedidosImpDisponible.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ckPedidosImpDisponible.Location = New System.Drawing.Point(274, 246)
        Me.ckPedidosImpDisponible.Name = "ckPedidosImpDisponible"
        Me.ckPedidosImpDisponible.Size = New System.Drawing.Size(236, 17)
        Me.ckPedidosImpDisponible.TabIndex = 327
        Me.ckPedidosImpDisponible.Text = "Solo Pedidos con Importe Disponible"
        '
        'ckNPedido
        '
        Me.ckNPedido.AutoSize = true
        Me.ckNPedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ckNPedido.Location = New System.Drawing.Point(9, 246)
        Me.ckNPedido.Name = "ckNPedido"
        Me.ckNPedido.Size = New System.Drawing.Size(82, 17)
        Me.ckNPedido.TabIndex = 326
        Me.ckNPedido.Text = "Nº Pedido"
        '
        'txtNPedido
        '
        Me.txtNPedido.Location = New System.Drawing.Point(126, 243)
        Me.txtNPedido.MaxLength = 150
        Me.txtNPedido.Name = "txtNPedido"
        Me.txtNPedido.Size = New System.Drawing.Size(108, 21)
        Me.txtNPedido.TabIndex = 325
        Me.txtNPedido.Visible = false
        '
        'PanelFechaEntrega
        '
        Me.PanelFechaEntrega.Controls.Add(Me.dtDesdeEntrega)
        Me.PanelFechaEntrega.Controls.Add(Me.Label5)
        Me.PanelFechaEntrega.Controls.Add(Me.Label8)
        Me.PanelFechaEntrega.Controls.Add(Me.dtHastaEntrega)
        Me.PanelFechaEntrega.Location = New System.Drawing.Point(547, 215)
        Me.PanelFechaEntrega.Name = "PanelFechaEntrega"
        Me.PanelFechaEntrega.Size = New System.Drawing.Size(308, 26)
        Me.PanelFechaEntrega.TabIndex = 324
        Me.PanelFechaEntrega.Visible = false
        '
        'dtDesdeEntrega
        '
        Me.dtDesdeEntrega.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.dtDesdeEntrega.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesdeEntrega.Location = New System.Drawing.Point(57, 4)
        Me.dtDesdeEntrega.Name = "dtDesdeEntrega"
        Me.dtDesdeEntrega.Size = New System.Drawing.Size(95, 21)
        Me.dtDesdeEntrega.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 15)
        Me.Label5.TabIndex = 165
        Me.Label5.Text = "Desde:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label8.Location = New System.Drawing.Point(154, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 15)
        Me.Label8.TabIndex = 167
        Me.Label8.Text = "Hasta:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtHastaEntrega
        '
        Me.dtHastaEntrega.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.dtHastaEntrega.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHastaEntrega.Location = New System.Drawing.Point(208, 4)
        Me.dtHastaEntrega.Name = "dtHastaEntrega"
        Me.dtHastaEntrega.Size = New System.Drawing.Size(95, 21)
        Me.dtHastaEntrega.TabIndex = 1
        '
        'ckFechaEntrega
        '
        Me.ckFechaEntrega.AutoSize = true
        Me.ckFechaEntrega.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ckFechaEntrega.Location = New System.Drawing.Point(441, 221)
        Me.ckFechaEntrega.Name = "ckFechaEntrega"
        Me.ckFechaEntrega.Size = New System.Drawing.Size(107, 17)
        Me.ckFechaEntrega.TabIndex = 323
        Me.ckFechaEntrega.Text = "Fecha Entrega"
        '
        'PanelFamilia
        '
        Me.PanelFamilia.Controls.Add(Me.lbFamilia)
        Me.PanelFamilia.Controls.Add(Me.btnBuscarFamilia)
        Me.PanelFamilia.Location = New System.Drawing.Point(124, 40)
        Me.PanelFamilia.Name = "PanelFamilia"
        Me.PanelFamilia.Size = New System.Drawing.Size(854, 22)
        Me.PanelFamilia.TabIndex = 322
        Me.PanelFamilia.Visible = false
        '
        'lbFamilia
        '
        Me.lbFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbFamilia.Location = New System.Drawing.Point(3, 0)
        Me.lbFamilia.Name = "lbFamilia"
        Me.lbFamilia.Size = New System.Drawing.Size(793, 21)
        Me.lbFamilia.TabIndex = 273
        Me.lbFamilia.Text = "<NINGUNA>"
        Me.lbFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarFamilia
        '
        Me.btnBuscarFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnBuscarFamilia.Image = CType(resources.GetObject("btnBuscarFamilia.Image"),System.Drawing.Image)
        Me.btnBuscarFamilia.Location = New System.Drawing.Point(806, 0)
        Me.btnBuscarFamilia.Name = "btnBuscarFamilia"
        Me.btnBuscarFamilia.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscarFamilia.TabIndex = 265
        Me.btnBuscarFamilia.TabStop = false
        '
        'chRepresentante
        '
        Me.chRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.chRepresentante.Location = New System.Drawing.Point(9, 196)
        Me.chRepresentante.Name = "chRepresentante"
        Me.chRepresentante.Size = New System.Drawing.Size(114, 18)
        Me.chRepresentante.TabIndex = 319
        Me.chRepresentante.Text = "Representante"
        '
        'btnBuscarRepresentante
        '
        Me.btnBuscarRepresentante.BackColor = System.Drawing.Color.White
        Me.btnBuscarRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnBuscarRepresentante.Image = CType(resources.GetObject("btnBuscarRepresentante.Image"),System.Drawing.Image)
        Me.btnBuscarRepresentante.Location = New System.Drawing.Point(930, 193)
        Me.btnBuscarRepresentante.Name = "btnBuscarRepresentante"
        Me.btnBuscarRepresentante.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscarRepresentante.TabIndex = 318
        Me.btnBuscarRepresentante.UseVisualStyleBackColor = false
        Me.btnBuscarRepresentante.Visible = false
        '
        'txtRepresentante
        '
        Me.txtRepresentante.Location = New System.Drawing.Point(126, 193)
        Me.txtRepresentante.MaxLength = 150
        Me.txtRepresentante.Name = "txtRepresentante"
        Me.txtRepresentante.Size = New System.Drawing.Size(794, 21)
        Me.txtRepresentante.TabIndex = 317
        Me.txtRepresentante.Visible = false
        '
        'PanelFechaPedido
        '
        Me.PanelFechaPedido.Controls.Add(Me.dtDesdePedido)
        Me.PanelFechaPedido.Controls.Add(Me.Label1)
        Me.PanelFechaPedido.Controls.Add(Me.Label3)
        Me.PanelFechaPedido.Controls.Add(Me.dtHastaPedido)
        Me.PanelFechaPedido.Location = New System.Drawing.Point(117, 214)
        Me.PanelFechaPedido.Name = "PanelFechaPedido"
        Me.PanelFechaPedido.Size = New System.Drawing.Size(307, 26)
        Me.PanelFechaPedido.TabIndex = 314
        Me.PanelFechaPedido.Visible = false
        '
        'dtDesdePedido
        '
        Me.dtDesdePedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.dtDesdePedido.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesdePedido.Location = New System.Drawing.Point(57, 4)
        Me.dtDesdePedido.Name = "dtDesdePedido"
        Me.dtDesdePedido.Size = New System.Drawing.Size(95, 21)
        Me.dtDesdePedido.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 15)
        Me.Label1.TabIndex = 165
        Me.Label1.Text = "Desde:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label3.Location = New System.Drawing.Point(154, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 15)
        Me.Label3.TabIndex = 167
        Me.Label3.Text = "Hasta:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtHastaPedido
        '
        Me.dtHastaPedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.dtHastaPedido.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHastaPedido.Location = New System.Drawing.Point(208, 4)
        Me.dtHastaPedido.Name = "dtHastaPedido"
        Me.dtHastaPedido.Size = New System.Drawing.Size(95, 21)
        Me.dtHastaPedido.TabIndex = 1
        '
        'ckFechaPedido
        '
        Me.ckFechaPedido.AutoSize = true
        Me.ckFechaPedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ckFechaPedido.Location = New System.Drawing.Point(9, 221)
        Me.ckFechaPedido.Name = "ckFechaPedido"
        Me.ckFechaPedido.Size = New System.Drawing.Size(101, 17)
        Me.ckFechaPedido.TabIndex = 313
        Me.ckFechaPedido.Text = "Fecha Pedido"
        '
        'chCliente
        '
        Me.chCliente.AutoSize = true
        Me.chCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.chCliente.Location = New System.Drawing.Point(9, 171)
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
        Me.pCliente.Location = New System.Drawing.Point(126, 167)
        Me.pCliente.Name = "pCliente"
        Me.pCliente.Size = New System.Drawing.Size(852, 23)
        Me.pCliente.TabIndex = 311
        Me.pCliente.Visible = false
        '
        'lbNCliente
        '
        Me.lbNCliente.BackColor = System.Drawing.SystemColors.Info
        Me.lbNCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbNCliente.Location = New System.Drawing.Point(0, 0)
        Me.lbNCliente.Name = "lbNCliente"
        Me.lbNCliente.Size = New System.Drawing.Size(138, 21)
        Me.lbNCliente.TabIndex = 280
        Me.lbNCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscaCliente
        '
        Me.btnBuscaCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnBuscaCliente.Image = CType(resources.GetObject("btnBuscaCliente.Image"),System.Drawing.Image)
        Me.btnBuscaCliente.Location = New System.Drawing.Point(804, 0)
        Me.btnBuscaCliente.Name = "btnBuscaCliente"
        Me.btnBuscaCliente.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscaCliente.TabIndex = 268
        Me.btnBuscaCliente.TabStop = false
        '
        'lbCliente
        '
        Me.lbCliente.BackColor = System.Drawing.SystemColors.Info
        Me.lbCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbCliente.Location = New System.Drawing.Point(145, 0)
        Me.lbCliente.Name = "lbCliente"
        Me.lbCliente.Size = New System.Drawing.Size(649, 21)
        Me.lbCliente.TabIndex = 279
        Me.lbCliente.Text = "<NINGUNA>"
        Me.lbCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label2.Location = New System.Drawing.Point(560, 247)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 15)
        Me.Label2.TabIndex = 309
        Me.Label2.Text = "Agrupado por:"
        '
        'cbAgrupacion
        '
        Me.cbAgrupacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAgrupacion.FormattingEnabled = true
        Me.cbAgrupacion.Items.AddRange(New Object() {"<Sin Agrupar>", "Cliente", "Representante"})
        Me.cbAgrupacion.Location = New System.Drawing.Point(650, 244)
        Me.cbAgrupacion.Name = "cbAgrupacion"
        Me.cbAgrupacion.Size = New System.Drawing.Size(200, 21)
        Me.cbAgrupacion.TabIndex = 308
        '
        'ckTemporada
        '
        Me.ckTemporada.AutoSize = true
        Me.ckTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ckTemporada.Location = New System.Drawing.Point(9, 119)
        Me.ckTemporada.Name = "ckTemporada"
        Me.ckTemporada.Size = New System.Drawing.Size(97, 17)
        Me.ckTemporada.TabIndex = 4
        Me.ckTemporada.Text = "Temporadas"
        '
        'ckCalidad
        '
        Me.ckCalidad.AutoSize = true
        Me.ckCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ckCalidad.Location = New System.Drawing.Point(9, 94)
        Me.ckCalidad.Name = "ckCalidad"
        Me.ckCalidad.Size = New System.Drawing.Size(82, 17)
        Me.ckCalidad.TabIndex = 3
        Me.ckCalidad.Text = "Calidades"
        '
        'ckMarca
        '
        Me.ckMarca.AutoSize = true
        Me.ckMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ckMarca.Location = New System.Drawing.Point(9, 68)
        Me.ckMarca.Name = "ckMarca"
        Me.ckMarca.Size = New System.Drawing.Size(66, 17)
        Me.ckMarca.TabIndex = 2
        Me.ckMarca.Text = "Marcas"
        '
        'ckFamilia
        '
        Me.ckFamilia.AutoSize = true
        Me.ckFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ckFamilia.Location = New System.Drawing.Point(9, 45)
        Me.ckFamilia.Name = "ckFamilia"
        Me.ckFamilia.Size = New System.Drawing.Size(72, 17)
        Me.ckFamilia.TabIndex = 1
        Me.ckFamilia.Text = "Familias"
        '
        'ckCategoria
        '
        Me.ckCategoria.AutoSize = true
        Me.ckCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ckCategoria.Location = New System.Drawing.Point(9, 20)
        Me.ckCategoria.Name = "ckCategoria"
        Me.ckCategoria.Size = New System.Drawing.Size(88, 17)
        Me.ckCategoria.TabIndex = 0
        Me.ckCategoria.Text = "Categorías"
        '
        'PanelCategoria
        '
        Me.PanelCategoria.Controls.Add(Me.lbCategoria)
        Me.PanelCategoria.Controls.Add(Me.btnBuscarCategoria)
        Me.PanelCategoria.Location = New System.Drawing.Point(126, 15)
        Me.PanelCategoria.Name = "PanelCategoria"
        Me.PanelCategoria.Size = New System.Drawing.Size(852, 23)
        Me.PanelCategoria.TabIndex = 284
        Me.PanelCategoria.Visible = false
        '
        'lbCategoria
        '
        Me.lbCategoria.BackColor = System.Drawing.SystemColors.Info
        Me.lbCategoria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbCategoria.Location = New System.Drawing.Point(1, 0)
        Me.lbCategoria.Name = "lbCategoria"
        Me.lbCategoria.Size = New System.Drawing.Size(793, 21)
        Me.lbCategoria.TabIndex = 282
        Me.lbCategoria.Text = "<NINGUNA>"
        Me.lbCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarCategoria
        '
        Me.btnBuscarCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnBuscarCategoria.Image = CType(resources.GetObject("btnBuscarCategoria.Image"),System.Drawing.Image)
        Me.btnBuscarCategoria.Location = New System.Drawing.Point(804, 0)
        Me.btnBuscarCategoria.Name = "btnBuscarCategoria"
        Me.btnBuscarCategoria.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscarCategoria.TabIndex = 264
        Me.btnBuscarCategoria.TabStop = false
        '
        'PanelArticulo
        '
        Me.PanelArticulo.Controls.Add(Me.btnBuscarArticulos)
        Me.PanelArticulo.Controls.Add(Me.txtRefArticulo)
        Me.PanelArticulo.Controls.Add(Me.lbNomArticulo)
        Me.PanelArticulo.Location = New System.Drawing.Point(124, 138)
        Me.PanelArticulo.Name = "PanelArticulo"
        Me.PanelArticulo.Size = New System.Drawing.Size(854, 26)
        Me.PanelArticulo.TabIndex = 6
        Me.PanelArticulo.Visible = false
        '
        'btnBuscarArticulos
        '
        Me.btnBuscarArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnBuscarArticulos.Image = CType(resources.GetObject("btnBuscarArticulos.Image"),System.Drawing.Image)
        Me.btnBuscarArticulos.Location = New System.Drawing.Point(806, 4)
        Me.btnBuscarArticulos.Name = "btnBuscarArticulos"
        Me.btnBuscarArticulos.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscarArticulos.TabIndex = 281
        Me.btnBuscarArticulos.TabStop = false
        '
        'txtRefArticulo
        '
        Me.txtRefArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtRefArticulo.Location = New System.Drawing.Point(3, 4)
        Me.txtRefArticulo.MaxLength = 50
        Me.txtRefArticulo.Name = "txtRefArticulo"
        Me.txtRefArticulo.Size = New System.Drawing.Size(137, 21)
        Me.txtRefArticulo.TabIndex = 0
        '
        'lbNomArticulo
        '
        Me.lbNomArticulo.BackColor = System.Drawing.SystemColors.Info
        Me.lbNomArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNomArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbNomArticulo.Location = New System.Drawing.Point(147, 4)
        Me.lbNomArticulo.Name = "lbNomArticulo"
        Me.lbNomArticulo.Size = New System.Drawing.Size(649, 21)
        Me.lbNomArticulo.TabIndex = 135
        Me.lbNomArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ckArticulo
        '
        Me.ckArticulo.AutoSize = true
        Me.ckArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ckArticulo.Location = New System.Drawing.Point(9, 146)
        Me.ckArticulo.Name = "ckArticulo"
        Me.ckArticulo.Size = New System.Drawing.Size(69, 17)
        Me.ckArticulo.TabIndex = 5
        Me.ckArticulo.Text = "Artículo"
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnFiltrar.Image = CType(resources.GetObject("btnFiltrar.Image"),System.Drawing.Image)
        Me.btnFiltrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrar.Location = New System.Drawing.Point(861, 227)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(117, 38)
        Me.btnFiltrar.TabIndex = 9
        Me.btnFiltrar.TabStop = false
        Me.btnFiltrar.Text = "Generar Lista"
        Me.btnFiltrar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelMarca
        '
        Me.PanelMarca.Controls.Add(Me.btnBuscarMarca)
        Me.PanelMarca.Controls.Add(Me.lbMarca)
        Me.PanelMarca.Location = New System.Drawing.Point(126, 64)
        Me.PanelMarca.Name = "PanelMarca"
        Me.PanelMarca.Size = New System.Drawing.Size(852, 23)
        Me.PanelMarca.TabIndex = 286
        Me.PanelMarca.Visible = false
        '
        'btnBuscarMarca
        '
        Me.btnBuscarMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnBuscarMarca.Image = CType(resources.GetObject("btnBuscarMarca.Image"),System.Drawing.Image)
        Me.btnBuscarMarca.Location = New System.Drawing.Point(804, 0)
        Me.btnBuscarMarca.Name = "btnBuscarMarca"
        Me.btnBuscarMarca.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscarMarca.TabIndex = 266
        Me.btnBuscarMarca.TabStop = false
        '
        'lbMarca
        '
        Me.lbMarca.BackColor = System.Drawing.SystemColors.Info
        Me.lbMarca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbMarca.Location = New System.Drawing.Point(1, 0)
        Me.lbMarca.Name = "lbMarca"
        Me.lbMarca.Size = New System.Drawing.Size(793, 21)
        Me.lbMarca.TabIndex = 275
        Me.lbMarca.Text = "<NINGUNA>"
        Me.lbMarca.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelCalidad
        '
        Me.PanelCalidad.Controls.Add(Me.btnBuscarCalidad)
        Me.PanelCalidad.Controls.Add(Me.lbCalidad)
        Me.PanelCalidad.Location = New System.Drawing.Point(126, 90)
        Me.PanelCalidad.Name = "PanelCalidad"
        Me.PanelCalidad.Size = New System.Drawing.Size(852, 23)
        Me.PanelCalidad.TabIndex = 288
        Me.PanelCalidad.Visible = false
        '
        'btnBuscarCalidad
        '
        Me.btnBuscarCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnBuscarCalidad.Image = CType(resources.GetObject("btnBuscarCalidad.Image"),System.Drawing.Image)
        Me.btnBuscarCalidad.Location = New System.Drawing.Point(804, 0)
        Me.btnBuscarCalidad.Name = "btnBuscarCalidad"
        Me.btnBuscarCalidad.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscarCalidad.TabIndex = 267
        Me.btnBuscarCalidad.TabStop = false
        '
        'lbCalidad
        '
        Me.lbCalidad.BackColor = System.Drawing.SystemColors.Info
        Me.lbCalidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbCalidad.Location = New System.Drawing.Point(1, 0)
        Me.lbCalidad.Name = "lbCalidad"
        Me.lbCalidad.Size = New System.Drawing.Size(793, 21)
        Me.lbCalidad.TabIndex = 277
        Me.lbCalidad.Text = "<NINGUNA>"
        Me.lbCalidad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelTemporada
        '
        Me.PanelTemporada.Controls.Add(Me.btnBuscarTemporada)
        Me.PanelTemporada.Controls.Add(Me.lbTemporada)
        Me.PanelTemporada.Location = New System.Drawing.Point(126, 116)
        Me.PanelTemporada.Name = "PanelTemporada"
        Me.PanelTemporada.Size = New System.Drawing.Size(852, 23)
        Me.PanelTemporada.TabIndex = 289
        Me.PanelTemporada.Visible = false
        '
        'btnBuscarTemporada
        '
        Me.btnBuscarTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnBuscarTemporada.Image = CType(resources.GetObject("btnBuscarTemporada.Image"),System.Drawing.Image)
        Me.btnBuscarTemporada.Location = New System.Drawing.Point(804, 0)
        Me.btnBuscarTemporada.Name = "btnBuscarTemporada"
        Me.btnBuscarTemporada.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscarTemporada.TabIndex = 268
        Me.btnBuscarTemporada.TabStop = false
        '
        'lbTemporada
        '
        Me.lbTemporada.BackColor = System.Drawing.SystemColors.Info
        Me.lbTemporada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbTemporada.Location = New System.Drawing.Point(1, 0)
        Me.lbTemporada.Name = "lbTemporada"
        Me.lbTemporada.Size = New System.Drawing.Size(793, 21)
        Me.lbTemporada.TabIndex = 279
        Me.lbTemporada.Text = "<NINGUNA>"
        Me.lbTemporada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TreeGrid
        '
        Me.TreeGrid.AllowUserToAddRows = false
        Me.TreeGrid.AllowUserToDeleteRows = false
        Me.TreeGrid.AllowUserToResizeRows = false
        Me.TreeGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TreeGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNPedido, Me.cNCliente, Me.cNombreCliente, Me.cNRepresentante, Me.cNombreRepresentante, Me.cFechaPedido, Me.cFechaEntrega, Me.cEstado, Me.cImporteTotal, Me.cImporteServido, Me.cImportePendiente, Me.cImporteDisponible})
        Me.TreeGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.TreeGrid.ImageList = Nothing
        Me.TreeGrid.Location = New System.Drawing.Point(0, 297)
        Me.TreeGrid.Name = "TreeGrid"
        Me.TreeGrid.RowHeadersVisible = false
        Me.TreeGrid.Size = New System.Drawing.Size(987, 319)
        Me.TreeGrid.TabIndex = 308
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.FillWeight = 60!
        Me.DataGridViewTextBoxColumn1.HeaderText = ">"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = true
        Me.DataGridViewTextBoxColumn1.Visible = false
        Me.DataGridViewTextBoxColumn1.Width = 45
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.FillWeight = 60!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = true
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.FillWeight = 60!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = true
        Me.DataGridViewTextBoxColumn3.Width = 220
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn4.FillWeight = 60!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = true
        Me.DataGridViewTextBoxColumn4.Width = 110
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn5.FillWeight = 60!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = true
        Me.DataGridViewTextBoxColumn5.Width = 110
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn6.FillWeight = 60!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Cant. Recibida"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = true
        Me.DataGridViewTextBoxColumn6.ToolTipText = "Cantidad Recibida"
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn7.FillWeight = 60!
        Me.DataGridViewTextBoxColumn7.HeaderText = "Cant. Pend. Recib."
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = true
        Me.DataGridViewTextBoxColumn7.ToolTipText = "Cantidad Pendiente de Recibir"
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn8.FillWeight = 60!
        Me.DataGridViewTextBoxColumn8.HeaderText = "Cant. Albaranes"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = true
        Me.DataGridViewTextBoxColumn8.ToolTipText = "Cantidad Vendida en Albaranes"
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn9.HeaderText = "Cant. Facturas"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = true
        Me.DataGridViewTextBoxColumn9.ToolTipText = "Cantidad Facturada"
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn10.HeaderText = "Cant. Pend. Serv."
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = true
        Me.DataGridViewTextBoxColumn10.ToolTipText = "Cantidad Pendiente de Servir"
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn11.HeaderText = "Stock Actual"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = true
        Me.DataGridViewTextBoxColumn11.ToolTipText = "Stock Actual en Almacenes"
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn12.HeaderText = "Stock Potencial"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = true
        Me.DataGridViewTextBoxColumn12.ToolTipText = "Stock Potencial (Stock Actual + Stock Pendiente de Recibir)"
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn13.HeaderText = "Precio"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = true
        Me.DataGridViewTextBoxColumn13.ToolTipText = "Precio"
        Me.DataGridViewTextBoxColumn13.Visible = false
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn14.HeaderText = "Importe"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = true
        Me.DataGridViewTextBoxColumn14.ToolTipText = "Importe"
        Me.DataGridViewTextBoxColumn14.Visible = false
        '
        'lbEspera
        '
        Me.lbEspera.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbEspera.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbEspera.Font = New System.Drawing.Font("Verdana", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbEspera.Location = New System.Drawing.Point(356, 410)
        Me.lbEspera.Name = "lbEspera"
        Me.lbEspera.Size = New System.Drawing.Size(275, 92)
        Me.lbEspera.TabIndex = 309
        Me.lbEspera.Text = "Generando Tabla Espere..."
        Me.lbEspera.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbEspera.Visible = false
        '
        'cNPedido
        '
        Me.cNPedido.DefaultNodeImage = Nothing
        Me.cNPedido.HeaderText = "Nº Pedido"
        Me.cNPedido.Name = "cNPedido"
        Me.cNPedido.ReadOnly = true
        Me.cNPedido.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cNPedido.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNPedido.Width = 200
        '
        'cNCliente
        '
        Me.cNCliente.HeaderText = "NCliente"
        Me.cNCliente.Name = "cNCliente"
        Me.cNCliente.ReadOnly = true
        Me.cNCliente.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNCliente.Visible = false
        '
        'cNombreCliente
        '
        Me.cNombreCliente.HeaderText = "Cliente"
        Me.cNombreCliente.Name = "cNombreCliente"
        Me.cNombreCliente.ReadOnly = true
        Me.cNombreCliente.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNombreCliente.Width = 200
        '
        'cNRepresentante
        '
        Me.cNRepresentante.HeaderText = "NRepresentante"
        Me.cNRepresentante.Name = "cNRepresentante"
        Me.cNRepresentante.ReadOnly = true
        Me.cNRepresentante.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNRepresentante.Visible = false
        Me.cNRepresentante.Width = 200
        '
        'cNombreRepresentante
        '
        Me.cNombreRepresentante.HeaderText = "Representante"
        Me.cNombreRepresentante.Name = "cNombreRepresentante"
        Me.cNombreRepresentante.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNombreRepresentante.Width = 150
        '
        'cFechaPedido
        '
        Me.cFechaPedido.HeaderText = "Fecha Pedido"
        Me.cFechaPedido.Name = "cFechaPedido"
        Me.cFechaPedido.ReadOnly = true
        Me.cFechaPedido.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cFechaPedido.Width = 90
        '
        'cFechaEntrega
        '
        Me.cFechaEntrega.HeaderText = "Fecha Entrega"
        Me.cFechaEntrega.Name = "cFechaEntrega"
        Me.cFechaEntrega.ReadOnly = true
        Me.cFechaEntrega.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cFechaEntrega.Width = 90
        '
        'cEstado
        '
        Me.cEstado.HeaderText = "Estado"
        Me.cEstado.Name = "cEstado"
        Me.cEstado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cImporteTotal
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImporteTotal.DefaultCellStyle = DataGridViewCellStyle7
        Me.cImporteTotal.HeaderText = "Imp. Total"
        Me.cImporteTotal.Name = "cImporteTotal"
        Me.cImporteTotal.ReadOnly = true
        Me.cImporteTotal.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cImporteTotal.Width = 80
        '
        'cImporteServido
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImporteServido.DefaultCellStyle = DataGridViewCellStyle8
        Me.cImporteServido.HeaderText = "Imp. Servido"
        Me.cImporteServido.Name = "cImporteServido"
        Me.cImporteServido.ReadOnly = true
        Me.cImporteServido.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cImporteServido.Visible = false
        Me.cImporteServido.Width = 80
        '
        'cImportePendiente
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImportePendiente.DefaultCellStyle = DataGridViewCellStyle9
        Me.cImportePendiente.HeaderText = "Imp. Pendiente"
        Me.cImportePendiente.Name = "cImportePendiente"
        Me.cImportePendiente.ReadOnly = true
        Me.cImportePendiente.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cImportePendiente.Width = 80
        '
        'cImporteDisponible
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImporteDisponible.DefaultCellStyle = DataGridViewCellStyle15
        Me.cImporteDisponible.HeaderText = "Imp. Disponible"
        Me.cImporteDisponible.Name = "cImporteDisponible"
        Me.cImporteDisponible.ReadOnly = true
        Me.cImporteDisponible.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cImporteDisponible.Width = 80
        '
        'frmListadoDisponibilidadPedidosEmitidos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(987, 661)
        Me.ControlBox = false
        Me.Controls.Add(Me.lbEspera)
        Me.Controls.Add(Me.TreeGrid)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.KeyPreview = true
        Me.Name = "frmListadoDisponibilidadPedidosEmitidos"
        Me.ShowIcon = false
        Me.ShowInTaskbar = false
        Me.Text = "Disponibilidad de Pedidos Emitidos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(false)
        Me.ToolStrip1.PerformLayout
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox2.PerformLayout
        Me.PanelImporteDisponible.ResumeLayout(false)
        Me.PanelImporteDisponible.PerformLayout
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.PanelFechaEntrega.ResumeLayout(false)
        Me.PanelFamilia.ResumeLayout(false)
        Me.PanelFechaPedido.ResumeLayout(false)
        Me.pCliente.ResumeLayout(false)
        Me.PanelCategoria.ResumeLayout(false)
        Me.PanelArticulo.ResumeLayout(false)
        Me.PanelArticulo.PerformLayout
        Me.PanelMarca.ResumeLayout(false)
        Me.PanelCalidad.ResumeLayout(false)
        Me.PanelTemporada.ResumeLayout(false)
        CType(Me.TreeGrid,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ckTemporada As System.Windows.Forms.CheckBox
    Friend WithEvents ckCalidad As System.Windows.Forms.CheckBox
    Friend WithEvents ckMarca As System.Windows.Forms.CheckBox
    Friend WithEvents ckFamilia As System.Windows.Forms.CheckBox
    Friend WithEvents ckCategoria As System.Windows.Forms.CheckBox
    Friend WithEvents PanelCategoria As System.Windows.Forms.Panel
    Friend WithEvents lbCategoria As System.Windows.Forms.Label
    Friend WithEvents btnBuscarCategoria As System.Windows.Forms.Button
    Friend WithEvents PanelArticulo As System.Windows.Forms.Panel
    Friend WithEvents txtRefArticulo As System.Windows.Forms.TextBox
    Friend WithEvents lbNomArticulo As System.Windows.Forms.Label
    Friend WithEvents ckArticulo As System.Windows.Forms.CheckBox
    Friend WithEvents btnFiltrar As System.Windows.Forms.Button
    Friend WithEvents PanelMarca As System.Windows.Forms.Panel
    Friend WithEvents btnBuscarMarca As System.Windows.Forms.Button
    Friend WithEvents lbMarca As System.Windows.Forms.Label
    Friend WithEvents PanelCalidad As System.Windows.Forms.Panel
    Friend WithEvents btnBuscarCalidad As System.Windows.Forms.Button
    Friend WithEvents lbCalidad As System.Windows.Forms.Label
    Friend WithEvents PanelTemporada As System.Windows.Forms.Panel
    Friend WithEvents btnBuscarTemporada As System.Windows.Forms.Button
    Friend WithEvents lbTemporada As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TreeGrid As AdvancedDataGridView.TreeGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbAgrupacion As System.Windows.Forms.ComboBox
    Friend WithEvents chCliente As System.Windows.Forms.CheckBox
    Friend WithEvents pCliente As System.Windows.Forms.Panel
    Friend WithEvents lbNCliente As System.Windows.Forms.Label
    Friend WithEvents btnBuscaCliente As System.Windows.Forms.Button
    Friend WithEvents lbCliente As System.Windows.Forms.Label
    Friend WithEvents PanelFechaPedido As System.Windows.Forms.Panel
    Friend WithEvents dtDesdePedido As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtHastaPedido As System.Windows.Forms.DateTimePicker
    Friend WithEvents ckFechaPedido As System.Windows.Forms.CheckBox
    Friend WithEvents btnBuscarArticulos As System.Windows.Forms.Button
    Friend WithEvents chRepresentante As System.Windows.Forms.CheckBox
    Friend WithEvents btnBuscarRepresentante As System.Windows.Forms.Button
    Friend WithEvents txtRepresentante As System.Windows.Forms.TextBox
    Friend WithEvents PanelFamilia As System.Windows.Forms.Panel
    Friend WithEvents lbFamilia As System.Windows.Forms.Label
    Friend WithEvents btnBuscarFamilia As System.Windows.Forms.Button
    Friend WithEvents PanelFechaEntrega As System.Windows.Forms.Panel
    Friend WithEvents dtDesdeEntrega As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtHastaEntrega As System.Windows.Forms.DateTimePicker
    Friend WithEvents ckFechaEntrega As System.Windows.Forms.CheckBox
    Friend WithEvents ckNPedido As System.Windows.Forms.CheckBox
    Friend WithEvents txtNPedido As System.Windows.Forms.TextBox
    Friend WithEvents ckPedidosImpDisponible As System.Windows.Forms.CheckBox
    Friend WithEvents PanelImporteDisponible As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbTotalImporteDisponible As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lbTotalImporte As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbTotalImportePendiente As System.Windows.Forms.Label
    Friend WithEvents lbEspera As System.Windows.Forms.Label
    Friend WithEvents cNPedido As AdvancedDataGridView.TreeGridColumn
    Friend WithEvents cNCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombreCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNRepresentante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombreRepresentante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaPedido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaEntrega As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cEstado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteServido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImportePendiente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteDisponible As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
