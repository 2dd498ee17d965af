<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgPedidosOrdenesGenerados
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgPedidosOrdenesGenerados))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dgPedidos = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AgruparOrdenesSeleccionadasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesagruparOrdenesSeleccionadasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnVerPedido = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnImprimirListaPedidos = New System.Windows.Forms.ToolStripButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.PanelOrdenes = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.dgOrdenes = New System.Windows.Forms.DataGridView()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.btnVerOrden = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnImprimirListaOrdenes = New System.Windows.Forms.ToolStripButton()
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
        Me.cNPedidoPed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNPedidoProveedorPed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaPed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaEntregaPed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cProveedorPed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cOperarioPed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNOrdenOrd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaOrd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cDescripcionOrd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cOperarioOrd = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PanelOrdenes.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgOrdenes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(995, 260)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dgPedidos)
        Me.GroupBox1.Controls.Add(Me.ToolStrip1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(5, 2, 5, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(985, 250)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Pedidos a Proveedor Generados"
        '
        'dgPedidos
        '
        Me.dgPedidos.AllowUserToAddRows = False
        Me.dgPedidos.AllowUserToDeleteRows = False
        Me.dgPedidos.AllowUserToOrderColumns = True
        Me.dgPedidos.AllowUserToResizeRows = False
        Me.dgPedidos.BackgroundColor = System.Drawing.Color.White
        Me.dgPedidos.ColumnHeadersHeight = 24
        Me.dgPedidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgPedidos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNPedidoPed, Me.cNPedidoProveedorPed, Me.cFechaPed, Me.cFechaEntregaPed, Me.cProveedorPed, Me.cOperarioPed})
        Me.dgPedidos.ContextMenuStrip = Me.ContextMenuStrip1
        Me.dgPedidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgPedidos.Location = New System.Drawing.Point(5, 52)
        Me.dgPedidos.Name = "dgPedidos"
        Me.dgPedidos.ReadOnly = True
        Me.dgPedidos.RowHeadersVisible = False
        Me.dgPedidos.RowTemplate.Height = 18
        Me.dgPedidos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgPedidos.ShowEditingIcon = False
        Me.dgPedidos.Size = New System.Drawing.Size(975, 193)
        Me.dgPedidos.TabIndex = 1
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AgruparOrdenesSeleccionadasToolStripMenuItem, Me.DesagruparOrdenesSeleccionadasToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(256, 48)
        '
        'AgruparOrdenesSeleccionadasToolStripMenuItem
        '
        Me.AgruparOrdenesSeleccionadasToolStripMenuItem.Image = CType(resources.GetObject("AgruparOrdenesSeleccionadasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AgruparOrdenesSeleccionadasToolStripMenuItem.Name = "AgruparOrdenesSeleccionadasToolStripMenuItem"
        Me.AgruparOrdenesSeleccionadasToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.AgruparOrdenesSeleccionadasToolStripMenuItem.Text = "Agrupar Ordenes Seleccionadas"
        '
        'DesagruparOrdenesSeleccionadasToolStripMenuItem
        '
        Me.DesagruparOrdenesSeleccionadasToolStripMenuItem.Image = CType(resources.GetObject("DesagruparOrdenesSeleccionadasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DesagruparOrdenesSeleccionadasToolStripMenuItem.Name = "DesagruparOrdenesSeleccionadasToolStripMenuItem"
        Me.DesagruparOrdenesSeleccionadasToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.DesagruparOrdenesSeleccionadasToolStripMenuItem.Text = "Desagrupar Ordenes Seleccionadas"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnVerPedido, Me.ToolStripSeparator1, Me.btnImprimirListaPedidos})
        Me.ToolStrip1.Location = New System.Drawing.Point(5, 16)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(975, 36)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnVerPedido
        '
        Me.btnVerPedido.Image = CType(resources.GetObject("btnVerPedido.Image"), System.Drawing.Image)
        Me.btnVerPedido.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnVerPedido.Name = "btnVerPedido"
        Me.btnVerPedido.Size = New System.Drawing.Size(62, 33)
        Me.btnVerPedido.Text = "Ver Pedido"
        Me.btnVerPedido.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 36)
        '
        'btnImprimirListaPedidos
        '
        Me.btnImprimirListaPedidos.Image = CType(resources.GetObject("btnImprimirListaPedidos.Image"), System.Drawing.Image)
        Me.btnImprimirListaPedidos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimirListaPedidos.Name = "btnImprimirListaPedidos"
        Me.btnImprimirListaPedidos.Size = New System.Drawing.Size(74, 33)
        Me.btnImprimirListaPedidos.Text = "Imprimir Lista"
        Me.btnImprimirListaPedidos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnImprimirListaPedidos.ToolTipText = "Imprimir la Tabla Actual"
        Me.btnImprimirListaPedidos.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnAceptar)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 583)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(995, 43)
        Me.Panel3.TabIndex = 2
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(455, 3)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 0
        Me.btnAceptar.Text = "&Cerrar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'PanelOrdenes
        '
        Me.PanelOrdenes.Controls.Add(Me.GroupBox2)
        Me.PanelOrdenes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOrdenes.Location = New System.Drawing.Point(0, 260)
        Me.PanelOrdenes.Name = "PanelOrdenes"
        Me.PanelOrdenes.Padding = New System.Windows.Forms.Padding(5)
        Me.PanelOrdenes.Size = New System.Drawing.Size(995, 323)
        Me.PanelOrdenes.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dgOrdenes)
        Me.GroupBox2.Controls.Add(Me.ToolStrip2)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(5, 2, 5, 5)
        Me.GroupBox2.Size = New System.Drawing.Size(985, 313)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ordenes de Producción Generadas"
        '
        'dgOrdenes
        '
        Me.dgOrdenes.AllowUserToAddRows = False
        Me.dgOrdenes.AllowUserToDeleteRows = False
        Me.dgOrdenes.AllowUserToResizeRows = False
        Me.dgOrdenes.BackgroundColor = System.Drawing.Color.White
        Me.dgOrdenes.ColumnHeadersHeight = 24
        Me.dgOrdenes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgOrdenes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNOrdenOrd, Me.cFechaOrd, Me.cDescripcionOrd, Me.cOperarioOrd})
        Me.dgOrdenes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgOrdenes.Location = New System.Drawing.Point(5, 52)
        Me.dgOrdenes.Name = "dgOrdenes"
        Me.dgOrdenes.ReadOnly = True
        Me.dgOrdenes.RowHeadersVisible = False
        Me.dgOrdenes.RowTemplate.Height = 18
        Me.dgOrdenes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgOrdenes.ShowEditingIcon = False
        Me.dgOrdenes.Size = New System.Drawing.Size(975, 256)
        Me.dgOrdenes.TabIndex = 1
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnVerOrden, Me.ToolStripSeparator2, Me.btnImprimirListaOrdenes})
        Me.ToolStrip2.Location = New System.Drawing.Point(5, 16)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(975, 36)
        Me.ToolStrip2.TabIndex = 0
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'btnVerOrden
        '
        Me.btnVerOrden.Image = CType(resources.GetObject("btnVerOrden.Image"), System.Drawing.Image)
        Me.btnVerOrden.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnVerOrden.Name = "btnVerOrden"
        Me.btnVerOrden.Size = New System.Drawing.Size(60, 33)
        Me.btnVerOrden.Text = "Ver Orden"
        Me.btnVerOrden.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 36)
        '
        'btnImprimirListaOrdenes
        '
        Me.btnImprimirListaOrdenes.Image = CType(resources.GetObject("btnImprimirListaOrdenes.Image"), System.Drawing.Image)
        Me.btnImprimirListaOrdenes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimirListaOrdenes.Name = "btnImprimirListaOrdenes"
        Me.btnImprimirListaOrdenes.Size = New System.Drawing.Size(74, 33)
        Me.btnImprimirListaOrdenes.Text = "Imprimir Lista"
        Me.btnImprimirListaOrdenes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnImprimirListaOrdenes.ToolTipText = "Imprimir la Tabla Actual"
        Me.btnImprimirListaOrdenes.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "NOrden"
        Me.DataGridViewTextBoxColumn1.HeaderText = "NArticulo"
        Me.DataGridViewTextBoxColumn1.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 85
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Fecha"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn2.MaxInputLength = 15
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Descripcion"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Precio C."
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 15
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 85
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Operario"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Stock Act."
        Me.DataGridViewTextBoxColumn4.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 85
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "NPedido"
        Me.DataGridViewTextBoxColumn5.HeaderText = "S. Potencial"
        Me.DataGridViewTextBoxColumn5.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 85
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "NPedidoProveedor"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn6.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 85
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "FechaPedido"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Cod. B. Pro."
        Me.DataGridViewTextBoxColumn7.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 95
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "FechaEntrega"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn8.MaxInputLength = 100
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 290
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Proveedor"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn9.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 350
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Operario"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn10.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 250
        '
        'cNPedidoPed
        '
        Me.cNPedidoPed.DataPropertyName = "NPedido"
        Me.cNPedidoPed.HeaderText = "Nº Pedido"
        Me.cNPedidoPed.Name = "cNPedidoPed"
        Me.cNPedidoPed.ReadOnly = True
        Me.cNPedidoPed.Width = 80
        '
        'cNPedidoProveedorPed
        '
        Me.cNPedidoProveedorPed.DataPropertyName = "NPedidoProveedor"
        Me.cNPedidoProveedorPed.HeaderText = "Ped. Proveedor"
        Me.cNPedidoProveedorPed.Name = "cNPedidoProveedorPed"
        Me.cNPedidoProveedorPed.ReadOnly = True
        Me.cNPedidoProveedorPed.Width = 110
        '
        'cFechaPed
        '
        Me.cFechaPed.DataPropertyName = "FechaPedido"
        Me.cFechaPed.HeaderText = "Fecha"
        Me.cFechaPed.Name = "cFechaPed"
        Me.cFechaPed.ReadOnly = True
        Me.cFechaPed.Width = 80
        '
        'cFechaEntregaPed
        '
        Me.cFechaEntregaPed.DataPropertyName = "FechaEntrega"
        Me.cFechaEntregaPed.HeaderText = "F. Entrega"
        Me.cFechaEntregaPed.Name = "cFechaEntregaPed"
        Me.cFechaEntregaPed.ReadOnly = True
        Me.cFechaEntregaPed.Width = 80
        '
        'cProveedorPed
        '
        Me.cProveedorPed.DataPropertyName = "Proveedor"
        Me.cProveedorPed.HeaderText = "Proveedor"
        Me.cProveedorPed.Name = "cProveedorPed"
        Me.cProveedorPed.ReadOnly = True
        Me.cProveedorPed.Width = 350
        '
        'cOperarioPed
        '
        Me.cOperarioPed.DataPropertyName = "Operario"
        Me.cOperarioPed.HeaderText = "Operario"
        Me.cOperarioPed.Name = "cOperarioPed"
        Me.cOperarioPed.ReadOnly = True
        Me.cOperarioPed.Width = 250
        '
        'cNOrdenOrd
        '
        Me.cNOrdenOrd.DataPropertyName = "NOrden"
        Me.cNOrdenOrd.HeaderText = "Nº Orden"
        Me.cNOrdenOrd.Name = "cNOrdenOrd"
        Me.cNOrdenOrd.ReadOnly = True
        Me.cNOrdenOrd.Width = 80
        '
        'cFechaOrd
        '
        Me.cFechaOrd.DataPropertyName = "Fecha"
        Me.cFechaOrd.HeaderText = "Fecha"
        Me.cFechaOrd.Name = "cFechaOrd"
        Me.cFechaOrd.ReadOnly = True
        Me.cFechaOrd.Width = 80
        '
        'cDescripcionOrd
        '
        Me.cDescripcionOrd.DataPropertyName = "Descripcion"
        Me.cDescripcionOrd.HeaderText = "Descripción"
        Me.cDescripcionOrd.Name = "cDescripcionOrd"
        Me.cDescripcionOrd.ReadOnly = True
        Me.cDescripcionOrd.Width = 540
        '
        'cOperarioOrd
        '
        Me.cOperarioOrd.DataPropertyName = "Operario"
        Me.cOperarioOrd.HeaderText = "Operario"
        Me.cOperarioOrd.Name = "cOperarioOrd"
        Me.cOperarioOrd.ReadOnly = True
        Me.cOperarioOrd.Width = 250
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn11.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn11.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 80
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn12.HeaderText = "C. Reserv."
        Me.DataGridViewTextBoxColumn12.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 80
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn13.HeaderText = "Cant. Prep."
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn14.HeaderText = "C. Servida"
        Me.DataGridViewTextBoxColumn14.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 70
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn15.HeaderText = "Medida"
        Me.DataGridViewTextBoxColumn15.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 70
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Cantidad Medida"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn17.HeaderText = "Precio"
        Me.DataGridViewTextBoxColumn17.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 90
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn18.HeaderText = "Dto"
        Me.DataGridViewTextBoxColumn18.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 70
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Imp. Dto"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn20.HeaderText = "Dto 2"
        Me.DataGridViewTextBoxColumn20.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 70
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn21.HeaderText = "Importe"
        Me.DataGridViewTextBoxColumn21.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 90
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "NTipoIva"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn23.HeaderText = "% Com."
        Me.DataGridViewTextBoxColumn23.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 80
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn24.HeaderText = "Comis."
        Me.DataGridViewTextBoxColumn24.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "NMotivoDevolucion"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Visible = False
        '
        'dlgPedidosOrdenesGenerados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(995, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelOrdenes)
        Me.Controls.Add(Me.Panel3)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Name = "dlgPedidosOrdenesGenerados"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Pedidos a Proveedor Generados"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.PanelOrdenes.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.dgOrdenes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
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
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AgruparOrdenesSeleccionadasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesagruparOrdenesSeleccionadasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelOrdenes As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents dgPedidos As System.Windows.Forms.DataGridView
    Friend WithEvents dgOrdenes As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnVerPedido As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnImprimirListaPedidos As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnVerOrden As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnImprimirListaOrdenes As System.Windows.Forms.ToolStripButton
    Friend WithEvents cNPedidoPed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNPedidoProveedorPed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaPed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaEntregaPed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cProveedorPed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cOperarioPed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNOrdenOrd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaOrd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDescripcionOrd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cOperarioOrd As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
