<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgHistorialPedidosPDA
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgHistorialPedidosPDA))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TablaPedidos = New System.Windows.Forms.DataGridView
        Me.cNPedido = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNombreFichero = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCliente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cRepresentante = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cFechaRecepcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cFechaPedido = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cFechaEntrega = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cEstado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cMostrar = New System.Windows.Forms.DataGridViewButtonColumn
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnBuscarRepresentante = New System.Windows.Forms.Button
        Me.btnBuscarCliente = New System.Windows.Forms.Button
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnRecibidos = New System.Windows.Forms.ToolStripButton
        Me.btnHistorial = New System.Windows.Forms.ToolStripButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.PanelFechaRecepcion = New System.Windows.Forms.Panel
        Me.dtFechaFinRecepcion = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtFechaInicioRecepcion = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.ckFechaRecepcion = New System.Windows.Forms.CheckBox
        Me.PanelEstado = New System.Windows.Forms.Panel
        Me.cbEstado = New System.Windows.Forms.ComboBox
        Me.ckEstado = New System.Windows.Forms.CheckBox
        Me.ckNPedido = New System.Windows.Forms.CheckBox
        Me.ckCliente = New System.Windows.Forms.CheckBox
        Me.ckRepresentante = New System.Windows.Forms.CheckBox
        Me.txtRepresentante = New System.Windows.Forms.TextBox
        Me.txtCliente = New System.Windows.Forms.TextBox
        Me.pFechaPedido = New System.Windows.Forms.Panel
        Me.dtFechaFinPedidos = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.dtFechaInicioPedidos = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.chFechaPedido = New System.Windows.Forms.CheckBox
        Me.txtNPedido = New System.Windows.Forms.TextBox
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.TablaPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.PanelFechaRecepcion.SuspendLayout()
        Me.PanelEstado.SuspendLayout()
        Me.pFechaPedido.SuspendLayout()
        Me.SuspendLayout()
        '
        'TablaPedidos
        '
        Me.TablaPedidos.AllowUserToAddRows = False
        Me.TablaPedidos.AllowUserToDeleteRows = False
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.AliceBlue
        Me.TablaPedidos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle15
        Me.TablaPedidos.BackgroundColor = System.Drawing.Color.White
        Me.TablaPedidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TablaPedidos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNPedido, Me.cNombreFichero, Me.cCliente, Me.cRepresentante, Me.cFechaRecepcion, Me.cFechaPedido, Me.cFechaEntrega, Me.cEstado, Me.cMostrar})
        Me.TablaPedidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaPedidos.Location = New System.Drawing.Point(3, 17)
        Me.TablaPedidos.Name = "TablaPedidos"
        Me.TablaPedidos.RowHeadersVisible = False
        Me.TablaPedidos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TablaPedidos.Size = New System.Drawing.Size(938, 403)
        Me.TablaPedidos.TabIndex = 0
        '
        'cNPedido
        '
        Me.cNPedido.DataPropertyName = "NPedido"
        Me.cNPedido.HeaderText = "Nº Pedido"
        Me.cNPedido.Name = "cNPedido"
        Me.cNPedido.ReadOnly = True
        '
        'cNombreFichero
        '
        Me.cNombreFichero.DataPropertyName = "NombreArchivo"
        Me.cNombreFichero.HeaderText = "NombreFichero"
        Me.cNombreFichero.Name = "cNombreFichero"
        Me.cNombreFichero.Visible = False
        '
        'cCliente
        '
        Me.cCliente.DataPropertyName = "Cliente"
        Me.cCliente.HeaderText = "Cliente"
        Me.cCliente.Name = "cCliente"
        Me.cCliente.ReadOnly = True
        Me.cCliente.Width = 250
        '
        'cRepresentante
        '
        Me.cRepresentante.DataPropertyName = "Representante"
        Me.cRepresentante.HeaderText = "Representante"
        Me.cRepresentante.Name = "cRepresentante"
        Me.cRepresentante.ReadOnly = True
        Me.cRepresentante.Width = 150
        '
        'cFechaRecepcion
        '
        Me.cFechaRecepcion.DataPropertyName = "fechaRecepcion"
        Me.cFechaRecepcion.HeaderText = "Fecha Recepción"
        Me.cFechaRecepcion.Name = "cFechaRecepcion"
        Me.cFechaRecepcion.ReadOnly = True
        Me.cFechaRecepcion.Width = 80
        '
        'cFechaPedido
        '
        Me.cFechaPedido.DataPropertyName = "FechaPedido"
        Me.cFechaPedido.HeaderText = "Fecha Pedido"
        Me.cFechaPedido.Name = "cFechaPedido"
        Me.cFechaPedido.ReadOnly = True
        Me.cFechaPedido.Width = 80
        '
        'cFechaEntrega
        '
        Me.cFechaEntrega.DataPropertyName = "FechaEntrega"
        Me.cFechaEntrega.HeaderText = "Fecha Entrega"
        Me.cFechaEntrega.Name = "cFechaEntrega"
        Me.cFechaEntrega.ReadOnly = True
        Me.cFechaEntrega.Width = 80
        '
        'cEstado
        '
        Me.cEstado.DataPropertyName = "Estado"
        Me.cEstado.HeaderText = "Estado"
        Me.cEstado.Name = "cEstado"
        Me.cEstado.ReadOnly = True
        '
        'cMostrar
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.NullValue = "Mostrar"
        Me.cMostrar.DefaultCellStyle = DataGridViewCellStyle3
        Me.cMostrar.HeaderText = "Mostrar"
        Me.cMostrar.Name = "cMostrar"
        Me.cMostrar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cMostrar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cMostrar.Width = 60
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TablaPedidos)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 195)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(944, 423)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Lista de Pedidos"
        '
        'btnBuscarRepresentante
        '
        Me.btnBuscarRepresentante.BackColor = System.Drawing.Color.White
        Me.btnBuscarRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarRepresentante.Image = CType(resources.GetObject("btnBuscarRepresentante.Image"), System.Drawing.Image)
        Me.btnBuscarRepresentante.Location = New System.Drawing.Point(664, 68)
        Me.btnBuscarRepresentante.Name = "btnBuscarRepresentante"
        Me.btnBuscarRepresentante.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarRepresentante.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.btnBuscarRepresentante, "Buscar Operario")
        Me.btnBuscarRepresentante.UseVisualStyleBackColor = True
        Me.btnBuscarRepresentante.Visible = False
        '
        'btnBuscarCliente
        '
        Me.btnBuscarCliente.BackColor = System.Drawing.Color.White
        Me.btnBuscarCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCliente.Image = CType(resources.GetObject("btnBuscarCliente.Image"), System.Drawing.Image)
        Me.btnBuscarCliente.Location = New System.Drawing.Point(664, 43)
        Me.btnBuscarCliente.Name = "btnBuscarCliente"
        Me.btnBuscarCliente.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarCliente.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.btnBuscarCliente, "Buscar Cliente")
        Me.btnBuscarCliente.UseVisualStyleBackColor = True
        Me.btnBuscarCliente.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnRecibidos, Me.btnHistorial})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(944, 38)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(43, 35)
        Me.btnCerrar.Text = "Cerrar"
        Me.btnCerrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 38)
        '
        'btnRecibidos
        '
        Me.btnRecibidos.Image = CType(resources.GetObject("btnRecibidos.Image"), System.Drawing.Image)
        Me.btnRecibidos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRecibidos.Name = "btnRecibidos"
        Me.btnRecibidos.Size = New System.Drawing.Size(108, 35)
        Me.btnRecibidos.Text = "Mover a Recibidos"
        Me.btnRecibidos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnRecibidos.ToolTipText = "Mueve los pedidos seleccionados a la carpeta de pedidos recibidos para poder impor" & _
            "tarlos al sistema"
        '
        'btnHistorial
        '
        Me.btnHistorial.Image = CType(resources.GetObject("btnHistorial.Image"), System.Drawing.Image)
        Me.btnHistorial.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnHistorial.Name = "btnHistorial"
        Me.btnHistorial.Size = New System.Drawing.Size(118, 35)
        Me.btnHistorial.Tag = ""
        Me.btnHistorial.Text = "Mover a Importados"
        Me.btnHistorial.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnHistorial.ToolTipText = "Mueve los pedidos en la carpeta de recepción a la carpeta de historial como impor" & _
            "tados"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PanelFechaRecepcion)
        Me.GroupBox2.Controls.Add(Me.ckFechaRecepcion)
        Me.GroupBox2.Controls.Add(Me.PanelEstado)
        Me.GroupBox2.Controls.Add(Me.ckEstado)
        Me.GroupBox2.Controls.Add(Me.ckNPedido)
        Me.GroupBox2.Controls.Add(Me.ckCliente)
        Me.GroupBox2.Controls.Add(Me.ckRepresentante)
        Me.GroupBox2.Controls.Add(Me.btnBuscarRepresentante)
        Me.GroupBox2.Controls.Add(Me.txtRepresentante)
        Me.GroupBox2.Controls.Add(Me.btnBuscarCliente)
        Me.GroupBox2.Controls.Add(Me.txtCliente)
        Me.GroupBox2.Controls.Add(Me.pFechaPedido)
        Me.GroupBox2.Controls.Add(Me.chFechaPedido)
        Me.GroupBox2.Controls.Add(Me.txtNPedido)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(0, 38)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(944, 157)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filtro de Pedidos"
        '
        'PanelFechaRecepcion
        '
        Me.PanelFechaRecepcion.Controls.Add(Me.dtFechaFinRecepcion)
        Me.PanelFechaRecepcion.Controls.Add(Me.Label1)
        Me.PanelFechaRecepcion.Controls.Add(Me.dtFechaInicioRecepcion)
        Me.PanelFechaRecepcion.Controls.Add(Me.Label2)
        Me.PanelFechaRecepcion.Location = New System.Drawing.Point(153, 120)
        Me.PanelFechaRecepcion.Name = "PanelFechaRecepcion"
        Me.PanelFechaRecepcion.Size = New System.Drawing.Size(326, 25)
        Me.PanelFechaRecepcion.TabIndex = 11
        Me.PanelFechaRecepcion.Visible = False
        '
        'dtFechaFinRecepcion
        '
        Me.dtFechaFinRecepcion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaFinRecepcion.Location = New System.Drawing.Point(219, 3)
        Me.dtFechaFinRecepcion.Name = "dtFechaFinRecepcion"
        Me.dtFechaFinRecepcion.Size = New System.Drawing.Size(100, 21)
        Me.dtFechaFinRecepcion.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(164, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Hasta el"
        '
        'dtFechaInicioRecepcion
        '
        Me.dtFechaInicioRecepcion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaInicioRecepcion.Location = New System.Drawing.Point(62, 3)
        Me.dtFechaInicioRecepcion.Name = "dtFechaInicioRecepcion"
        Me.dtFechaInicioRecepcion.Size = New System.Drawing.Size(100, 21)
        Me.dtFechaInicioRecepcion.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Desde el"
        '
        'ckFechaRecepcion
        '
        Me.ckFechaRecepcion.AutoSize = True
        Me.ckFechaRecepcion.Location = New System.Drawing.Point(12, 126)
        Me.ckFechaRecepcion.Name = "ckFechaRecepcion"
        Me.ckFechaRecepcion.Size = New System.Drawing.Size(139, 17)
        Me.ckFechaRecepcion.TabIndex = 10
        Me.ckFechaRecepcion.Text = "Fecha de Recepción"
        Me.ckFechaRecepcion.UseVisualStyleBackColor = True
        '
        'PanelEstado
        '
        Me.PanelEstado.Controls.Add(Me.cbEstado)
        Me.PanelEstado.Location = New System.Drawing.Point(556, 14)
        Me.PanelEstado.Name = "PanelEstado"
        Me.PanelEstado.Size = New System.Drawing.Size(142, 25)
        Me.PanelEstado.TabIndex = 3
        Me.PanelEstado.Visible = False
        '
        'cbEstado
        '
        Me.cbEstado.BackColor = System.Drawing.SystemColors.Window
        Me.cbEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEstado.FormattingEnabled = True
        Me.cbEstado.Location = New System.Drawing.Point(3, 3)
        Me.cbEstado.Name = "cbEstado"
        Me.cbEstado.Size = New System.Drawing.Size(132, 21)
        Me.cbEstado.TabIndex = 0
        '
        'ckEstado
        '
        Me.ckEstado.AutoSize = True
        Me.ckEstado.Location = New System.Drawing.Point(496, 20)
        Me.ckEstado.Name = "ckEstado"
        Me.ckEstado.Size = New System.Drawing.Size(64, 17)
        Me.ckEstado.TabIndex = 2
        Me.ckEstado.Text = "Estado"
        Me.ckEstado.UseVisualStyleBackColor = True
        '
        'ckNPedido
        '
        Me.ckNPedido.AutoSize = True
        Me.ckNPedido.Location = New System.Drawing.Point(12, 20)
        Me.ckNPedido.Name = "ckNPedido"
        Me.ckNPedido.Size = New System.Drawing.Size(82, 17)
        Me.ckNPedido.TabIndex = 0
        Me.ckNPedido.Text = "Nº Pedido"
        Me.ckNPedido.UseVisualStyleBackColor = True
        '
        'ckCliente
        '
        Me.ckCliente.AutoSize = True
        Me.ckCliente.Location = New System.Drawing.Point(12, 45)
        Me.ckCliente.Name = "ckCliente"
        Me.ckCliente.Size = New System.Drawing.Size(66, 17)
        Me.ckCliente.TabIndex = 4
        Me.ckCliente.Text = "Cliente"
        Me.ckCliente.UseVisualStyleBackColor = True
        '
        'ckRepresentante
        '
        Me.ckRepresentante.AutoSize = True
        Me.ckRepresentante.Location = New System.Drawing.Point(12, 70)
        Me.ckRepresentante.Name = "ckRepresentante"
        Me.ckRepresentante.Size = New System.Drawing.Size(109, 17)
        Me.ckRepresentante.TabIndex = 7
        Me.ckRepresentante.Text = "Representante"
        Me.ckRepresentante.UseVisualStyleBackColor = True
        '
        'txtRepresentante
        '
        Me.txtRepresentante.Location = New System.Drawing.Point(127, 68)
        Me.txtRepresentante.MaxLength = 150
        Me.txtRepresentante.Name = "txtRepresentante"
        Me.txtRepresentante.Size = New System.Drawing.Size(535, 21)
        Me.txtRepresentante.TabIndex = 8
        Me.txtRepresentante.Visible = False
        '
        'txtCliente
        '
        Me.txtCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCliente.Location = New System.Drawing.Point(127, 43)
        Me.txtCliente.MaxLength = 150
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(535, 21)
        Me.txtCliente.TabIndex = 5
        Me.txtCliente.Visible = False
        '
        'pFechaPedido
        '
        Me.pFechaPedido.Controls.Add(Me.dtFechaFinPedidos)
        Me.pFechaPedido.Controls.Add(Me.Label5)
        Me.pFechaPedido.Controls.Add(Me.dtFechaInicioPedidos)
        Me.pFechaPedido.Controls.Add(Me.Label4)
        Me.pFechaPedido.Location = New System.Drawing.Point(153, 92)
        Me.pFechaPedido.Name = "pFechaPedido"
        Me.pFechaPedido.Size = New System.Drawing.Size(323, 25)
        Me.pFechaPedido.TabIndex = 13
        Me.pFechaPedido.Visible = False
        '
        'dtFechaFinPedidos
        '
        Me.dtFechaFinPedidos.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaFinPedidos.Location = New System.Drawing.Point(220, 3)
        Me.dtFechaFinPedidos.Name = "dtFechaFinPedidos"
        Me.dtFechaFinPedidos.Size = New System.Drawing.Size(100, 21)
        Me.dtFechaFinPedidos.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(165, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Hasta el"
        '
        'dtFechaInicioPedidos
        '
        Me.dtFechaInicioPedidos.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaInicioPedidos.Location = New System.Drawing.Point(62, 3)
        Me.dtFechaInicioPedidos.Name = "dtFechaInicioPedidos"
        Me.dtFechaInicioPedidos.Size = New System.Drawing.Size(100, 21)
        Me.dtFechaInicioPedidos.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Desde el"
        '
        'chFechaPedido
        '
        Me.chFechaPedido.AutoSize = True
        Me.chFechaPedido.Location = New System.Drawing.Point(12, 97)
        Me.chFechaPedido.Name = "chFechaPedido"
        Me.chFechaPedido.Size = New System.Drawing.Size(119, 17)
        Me.chFechaPedido.TabIndex = 12
        Me.chFechaPedido.Text = "Fecha de Pedido"
        Me.chFechaPedido.UseVisualStyleBackColor = True
        '
        'txtNPedido
        '
        Me.txtNPedido.Location = New System.Drawing.Point(127, 18)
        Me.txtNPedido.MaxLength = 10
        Me.txtNPedido.Name = "txtNPedido"
        Me.txtNPedido.Size = New System.Drawing.Size(100, 21)
        Me.txtNPedido.TabIndex = 1
        Me.txtNPedido.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "NPedido"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Código"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "NombreFichero"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Nombre"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 510
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Cliente"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Cód. PDA"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 85
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Representante"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Fecha"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 85
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "fechaRecepcion"
        DataGridViewCellStyle1.NullValue = "Mostrar"
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn5.HeaderText = "Cliente"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 450
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "FechaPedido"
        DataGridViewCellStyle2.NullValue = "Eliminar"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn6.HeaderText = "Nombre"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 550
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "FechaEntrega"
        Me.DataGridViewTextBoxColumn7.HeaderText = "PDA"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 45
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Estado"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Nombre"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 640
        '
        'dlgHistorialPedidosPDA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(944, 618)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgHistorialPedidosPDA"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Historial de pedidos de la PDA"
        CType(Me.TablaPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.PanelFechaRecepcion.ResumeLayout(False)
        Me.PanelFechaRecepcion.PerformLayout()
        Me.PanelEstado.ResumeLayout(False)
        Me.pFechaPedido.ResumeLayout(False)
        Me.pFechaPedido.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TablaPedidos As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnRecibidos As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnHistorial As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ckCliente As System.Windows.Forms.CheckBox
    Friend WithEvents ckRepresentante As System.Windows.Forms.CheckBox
    Friend WithEvents btnBuscarRepresentante As System.Windows.Forms.Button
    Friend WithEvents txtRepresentante As System.Windows.Forms.TextBox
    Friend WithEvents btnBuscarCliente As System.Windows.Forms.Button
    Friend WithEvents txtCliente As System.Windows.Forms.TextBox
    Friend WithEvents pFechaPedido As System.Windows.Forms.Panel
    Friend WithEvents dtFechaFinPedidos As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtFechaInicioPedidos As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chFechaPedido As System.Windows.Forms.CheckBox
    Friend WithEvents txtNPedido As System.Windows.Forms.TextBox
    Friend WithEvents ckNPedido As System.Windows.Forms.CheckBox
    Friend WithEvents ckEstado As System.Windows.Forms.CheckBox
    Friend WithEvents PanelEstado As System.Windows.Forms.Panel
    Friend WithEvents cbEstado As System.Windows.Forms.ComboBox
    Friend WithEvents PanelFechaRecepcion As System.Windows.Forms.Panel
    Friend WithEvents dtFechaFinRecepcion As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtFechaInicioRecepcion As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ckFechaRecepcion As System.Windows.Forms.CheckBox
    Friend WithEvents cNPedido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombreFichero As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cRepresentante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaRecepcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaPedido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaEntrega As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cEstado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMostrar As System.Windows.Forms.DataGridViewButtonColumn
End Class
