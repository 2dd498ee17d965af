<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrevisionFacturacion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrevisionFacturacion))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton
        Me.frFiltro = New System.Windows.Forms.GroupBox
        Me.chTipoCliente = New System.Windows.Forms.CheckBox
        Me.pTipoCliente = New System.Windows.Forms.Panel
        Me.lbNtipoCliente = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.lbTipoCliente = New System.Windows.Forms.Label
        Me.btnFiltrar = New System.Windows.Forms.Button
        Me.chRepresentante = New System.Windows.Forms.CheckBox
        Me.btnBuscarRepresentante = New System.Windows.Forms.Button
        Me.txtRepresentante = New System.Windows.Forms.TextBox
        Me.btnBuscarCliente = New System.Windows.Forms.Button
        Me.txtCodigo = New System.Windows.Forms.TextBox
        Me.chCodigo = New System.Windows.Forms.CheckBox
        Me.txtCliente = New System.Windows.Forms.TextBox
        Me.chCliente = New System.Windows.Forms.CheckBox
        Me.dtHasta = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtDesde = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbTotal = New System.Windows.Forms.Label
        Me.Tabla = New System.Windows.Forms.DataGridView()
        Me.cNPedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaPedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaEntrega = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cRepresentante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImporte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImporteDisponible = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.lbEspera = New System.Windows.Forms.Label
        Me.lbVerSeriesOcultas = New System.Windows.Forms.Label
        Me.ToolStrip1.SuspendLayout()
        Me.frFiltro.SuspendLayout()
        Me.pTipoCliente.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnImprimir})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(995, 25)
        Me.ToolStrip1.TabIndex = 5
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
        'frFiltro
        '
        Me.frFiltro.Controls.Add(Me.lbVerSeriesOcultas)
        Me.frFiltro.Controls.Add(Me.chTipoCliente)
        Me.frFiltro.Controls.Add(Me.pTipoCliente)
        Me.frFiltro.Controls.Add(Me.btnFiltrar)
        Me.frFiltro.Controls.Add(Me.chRepresentante)
        Me.frFiltro.Controls.Add(Me.btnBuscarRepresentante)
        Me.frFiltro.Controls.Add(Me.txtRepresentante)
        Me.frFiltro.Controls.Add(Me.btnBuscarCliente)
        Me.frFiltro.Controls.Add(Me.txtCodigo)
        Me.frFiltro.Controls.Add(Me.chCodigo)
        Me.frFiltro.Controls.Add(Me.txtCliente)
        Me.frFiltro.Controls.Add(Me.chCliente)
        Me.frFiltro.Controls.Add(Me.dtHasta)
        Me.frFiltro.Controls.Add(Me.Label4)
        Me.frFiltro.Controls.Add(Me.dtDesde)
        Me.frFiltro.Controls.Add(Me.Label2)
        Me.frFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.frFiltro.Location = New System.Drawing.Point(0, 25)
        Me.frFiltro.Name = "frFiltro"
        Me.frFiltro.Size = New System.Drawing.Size(995, 152)
        Me.frFiltro.TabIndex = 23
        Me.frFiltro.TabStop = False
        Me.frFiltro.Text = "Filtro"
        '
        'chTipoCliente
        '
        Me.chTipoCliente.AutoSize = True
        Me.chTipoCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chTipoCliente.Location = New System.Drawing.Point(17, 48)
        Me.chTipoCliente.Name = "chTipoCliente"
        Me.chTipoCliente.Size = New System.Drawing.Size(112, 17)
        Me.chTipoCliente.TabIndex = 299
        Me.chTipoCliente.Text = "Tipo de Cliente"
        '
        'pTipoCliente
        '
        Me.pTipoCliente.Controls.Add(Me.lbNtipoCliente)
        Me.pTipoCliente.Controls.Add(Me.Button1)
        Me.pTipoCliente.Controls.Add(Me.lbTipoCliente)
        Me.pTipoCliente.Location = New System.Drawing.Point(149, 45)
        Me.pTipoCliente.Name = "pTipoCliente"
        Me.pTipoCliente.Size = New System.Drawing.Size(758, 23)
        Me.pTipoCliente.TabIndex = 300
        Me.pTipoCliente.Visible = False
        '
        'lbNtipoCliente
        '
        Me.lbNtipoCliente.BackColor = System.Drawing.SystemColors.Info
        Me.lbNtipoCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNtipoCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNtipoCliente.Location = New System.Drawing.Point(0, 0)
        Me.lbNtipoCliente.Name = "lbNtipoCliente"
        Me.lbNtipoCliente.Size = New System.Drawing.Size(119, 21)
        Me.lbNtipoCliente.TabIndex = 280
        Me.lbNtipoCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(715, -1)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(31, 24)
        Me.Button1.TabIndex = 268
        Me.Button1.TabStop = False
        '
        'lbTipoCliente
        '
        Me.lbTipoCliente.BackColor = System.Drawing.SystemColors.Info
        Me.lbTipoCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTipoCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTipoCliente.Location = New System.Drawing.Point(126, 0)
        Me.lbTipoCliente.Name = "lbTipoCliente"
        Me.lbTipoCliente.Size = New System.Drawing.Size(583, 21)
        Me.lbTipoCliente.TabIndex = 279
        Me.lbTipoCliente.Text = "<NINGUNA>"
        Me.lbTipoCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnFiltrar
        '
        Me.btnFiltrar.BackColor = System.Drawing.Color.White
        Me.btnFiltrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Image = CType(resources.GetObject("btnFiltrar.Image"), System.Drawing.Image)
        Me.btnFiltrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrar.Location = New System.Drawing.Point(809, 120)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(87, 25)
        Me.btnFiltrar.TabIndex = 152
        Me.btnFiltrar.TabStop = False
        Me.btnFiltrar.Text = "Filtrar"
        Me.btnFiltrar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFiltrar.UseVisualStyleBackColor = False
        '
        'chRepresentante
        '
        Me.chRepresentante.AutoSize = True
        Me.chRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chRepresentante.Location = New System.Drawing.Point(17, 97)
        Me.chRepresentante.Name = "chRepresentante"
        Me.chRepresentante.Size = New System.Drawing.Size(109, 17)
        Me.chRepresentante.TabIndex = 171
        Me.chRepresentante.Text = "Representante"
        '
        'btnBuscarRepresentante
        '
        Me.btnBuscarRepresentante.BackColor = System.Drawing.Color.White
        Me.btnBuscarRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarRepresentante.Image = CType(resources.GetObject("btnBuscarRepresentante.Image"), System.Drawing.Image)
        Me.btnBuscarRepresentante.Location = New System.Drawing.Point(865, 93)
        Me.btnBuscarRepresentante.Name = "btnBuscarRepresentante"
        Me.btnBuscarRepresentante.Size = New System.Drawing.Size(31, 24)
        Me.btnBuscarRepresentante.TabIndex = 170
        Me.btnBuscarRepresentante.UseVisualStyleBackColor = False
        Me.btnBuscarRepresentante.Visible = False
        '
        'txtRepresentante
        '
        Me.txtRepresentante.Location = New System.Drawing.Point(149, 95)
        Me.txtRepresentante.MaxLength = 150
        Me.txtRepresentante.Name = "txtRepresentante"
        Me.txtRepresentante.Size = New System.Drawing.Size(710, 21)
        Me.txtRepresentante.TabIndex = 169
        Me.txtRepresentante.Visible = False
        '
        'btnBuscarCliente
        '
        Me.btnBuscarCliente.BackColor = System.Drawing.Color.White
        Me.btnBuscarCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCliente.Image = CType(resources.GetObject("btnBuscarCliente.Image"), System.Drawing.Image)
        Me.btnBuscarCliente.Location = New System.Drawing.Point(864, 18)
        Me.btnBuscarCliente.Name = "btnBuscarCliente"
        Me.btnBuscarCliente.Size = New System.Drawing.Size(31, 24)
        Me.btnBuscarCliente.TabIndex = 157
        Me.btnBuscarCliente.UseVisualStyleBackColor = False
        Me.btnBuscarCliente.Visible = False
        '
        'txtCodigo
        '
        Me.txtCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(149, 70)
        Me.txtCodigo.MaxLength = 150
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(108, 21)
        Me.txtCodigo.TabIndex = 160
        Me.txtCodigo.Visible = False
        '
        'chCodigo
        '
        Me.chCodigo.AutoSize = True
        Me.chCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCodigo.Location = New System.Drawing.Point(17, 74)
        Me.chCodigo.Name = "chCodigo"
        Me.chCodigo.Size = New System.Drawing.Size(82, 17)
        Me.chCodigo.TabIndex = 159
        Me.chCodigo.Text = "Nº Pedido"
        '
        'txtCliente
        '
        Me.txtCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCliente.Location = New System.Drawing.Point(149, 20)
        Me.txtCliente.MaxLength = 150
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(710, 21)
        Me.txtCliente.TabIndex = 153
        Me.txtCliente.Visible = False
        '
        'chCliente
        '
        Me.chCliente.AutoSize = True
        Me.chCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCliente.Location = New System.Drawing.Point(17, 24)
        Me.chCliente.Name = "chCliente"
        Me.chCliente.Size = New System.Drawing.Size(66, 17)
        Me.chCliente.TabIndex = 152
        Me.chCliente.Text = "Cliente"
        '
        'dtHasta
        '
        Me.dtHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta.Location = New System.Drawing.Point(327, 120)
        Me.dtHasta.Name = "dtHasta"
        Me.dtHasta.Size = New System.Drawing.Size(110, 21)
        Me.dtHasta.TabIndex = 150
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(277, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 149
        Me.Label4.Text = "Hasta:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtDesde
        '
        Me.dtDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde.Location = New System.Drawing.Point(149, 120)
        Me.dtDesde.Name = "dtDesde"
        Me.dtDesde.Size = New System.Drawing.Size(110, 21)
        Me.dtDesde.TabIndex = 148
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 125)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(135, 13)
        Me.Label2.TabIndex = 147
        Me.Label2.Text = "Fecha Servicio Desde:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.lbTotal)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(0, 522)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(995, 48)
        Me.GroupBox2.TabIndex = 24
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Totales"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(757, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(103, 13)
        Me.Label5.TabIndex = 162
        Me.Label5.Text = "Total Disponible:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotal
        '
        Me.lbTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTotal.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotal.Location = New System.Drawing.Point(866, 17)
        Me.lbTotal.Name = "lbTotal"
        Me.lbTotal.Size = New System.Drawing.Size(117, 21)
        Me.lbTotal.TabIndex = 161
        Me.lbTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tabla
        '
        Me.Tabla.AllowUserToAddRows = False
        Me.Tabla.AllowUserToDeleteRows = False
        Me.Tabla.AllowUserToResizeRows = False
        Me.Tabla.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.Tabla.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNPedido, Me.cFechaPedido, Me.cFechaEntrega, Me.cNCliente, Me.cCliente, Me.cRepresentante, Me.cImporte, Me.cImporteDisponible})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Location = New System.Drawing.Point(0, 177)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Tabla.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Tabla.Size = New System.Drawing.Size(995, 345)
        Me.Tabla.TabIndex = 168
        '
        'cNPedido
        '
        Me.cNPedido.FillWeight = 60.0!
        Me.cNPedido.HeaderText = "Nº Pedido"
        Me.cNPedido.Name = "cNPedido"
        Me.cNPedido.ReadOnly = True
        Me.cNPedido.Width = 80
        '
        'cFechaPedido
        '
        Me.cFechaPedido.HeaderText = "F. Pedido"
        Me.cFechaPedido.Name = "cFechaPedido"
        Me.cFechaPedido.ReadOnly = True
        Me.cFechaPedido.Width = 85
        '
        'cFechaEntrega
        '
        Me.cFechaEntrega.HeaderText = "F. Entrega"
        Me.cFechaEntrega.Name = "cFechaEntrega"
        Me.cFechaEntrega.Width = 90
        '
        'cNCliente
        '
        Me.cNCliente.HeaderText = "NCliente"
        Me.cNCliente.Name = "cNCliente"
        Me.cNCliente.ReadOnly = True
        Me.cNCliente.Visible = False
        '
        'cCliente
        '
        Me.cCliente.HeaderText = "Cliente"
        Me.cCliente.Name = "cCliente"
        Me.cCliente.ReadOnly = True
        Me.cCliente.Width = 300
        '
        'cRepresentante
        '
        Me.cRepresentante.HeaderText = "Representante"
        Me.cRepresentante.Name = "cRepresentante"
        Me.cRepresentante.ReadOnly = True
        Me.cRepresentante.Width = 170
        '
        'cImporte
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImporte.DefaultCellStyle = DataGridViewCellStyle1
        Me.cImporte.HeaderText = "Importe"
        Me.cImporte.Name = "cImporte"
        Me.cImporte.ReadOnly = True
        '
        'cImporteDisponible
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImporteDisponible.DefaultCellStyle = DataGridViewCellStyle2
        Me.cImporteDisponible.HeaderText = "Imp. Disponible"
        Me.cImporteDisponible.Name = "cImporteDisponible"
        Me.cImporteDisponible.ReadOnly = True
        Me.cImporteDisponible.Width = 110
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "Cód."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 70
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Fecha"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 85
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Cliente"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Representante"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 180
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn5.HeaderText = "Base Imp."
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 85
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Tipo Iva"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 85
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn7.HeaderText = "Imp. Iva"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 85
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 85
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Cobrado"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 85
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Pend."
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 85
        '
        'lbEspera
        '
        Me.lbEspera.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbEspera.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbEspera.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEspera.Location = New System.Drawing.Point(364, 330)
        Me.lbEspera.Name = "lbEspera"
        Me.lbEspera.Size = New System.Drawing.Size(275, 92)
        Me.lbEspera.TabIndex = 169
        Me.lbEspera.Text = "Generando Tabla Espere..."
        Me.lbEspera.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbEspera.Visible = False
        '
        'lbVerSeriesOcultas
        '
        Me.lbVerSeriesOcultas.BackColor = System.Drawing.Color.LightCoral
        Me.lbVerSeriesOcultas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbVerSeriesOcultas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbVerSeriesOcultas.Location = New System.Drawing.Point(540, 122)
        Me.lbVerSeriesOcultas.Name = "lbVerSeriesOcultas"
        Me.lbVerSeriesOcultas.Size = New System.Drawing.Size(206, 21)
        Me.lbVerSeriesOcultas.TabIndex = 301
        Me.lbVerSeriesOcultas.Text = "VER SERIES OCULTAS"
        Me.lbVerSeriesOcultas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbVerSeriesOcultas.Visible = False
        '
        'frmPrevisionFacturacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(995, 570)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbEspera)
        Me.Controls.Add(Me.Tabla)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.frFiltro)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmPrevisionFacturacion"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Previsiones de Facturación de Pedidos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.frFiltro.ResumeLayout(False)
        Me.frFiltro.PerformLayout()
        Me.pTipoCliente.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents frFiltro As System.Windows.Forms.GroupBox
    Friend WithEvents chRepresentante As System.Windows.Forms.CheckBox
    Friend WithEvents btnBuscarRepresentante As System.Windows.Forms.Button
    Friend WithEvents txtRepresentante As System.Windows.Forms.TextBox
    Friend WithEvents btnBuscarCliente As System.Windows.Forms.Button
    Friend WithEvents btnFiltrar As System.Windows.Forms.Button
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents chCodigo As System.Windows.Forms.CheckBox
    Friend WithEvents txtCliente As System.Windows.Forms.TextBox
    Friend WithEvents chCliente As System.Windows.Forms.CheckBox
    Friend WithEvents dtHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chTipoCliente As System.Windows.Forms.CheckBox
    Friend WithEvents pTipoCliente As System.Windows.Forms.Panel
    Friend WithEvents lbNtipoCliente As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lbTipoCliente As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbTotal As System.Windows.Forms.Label
    Friend WithEvents Tabla As System.Windows.Forms.DataGridView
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
    Friend WithEvents cNPedido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaPedido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaEntrega As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cRepresentante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteDisponible As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbEspera As System.Windows.Forms.Label
    Friend WithEvents lbVerSeriesOcultas As System.Windows.Forms.Label
End Class
