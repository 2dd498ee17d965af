<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmbarques
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmbarques))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton()
        Me.btnVer = New System.Windows.Forms.ToolStripButton()
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnAlbaranar = New System.Windows.Forms.ToolStripButton()
        Me.btnArchivar = New System.Windows.Forms.ToolStripButton()
        Me.btnDesarchivar = New System.Windows.Forms.ToolStripButton()
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton()
        Me.btnImprimir2 = New System.Windows.Forms.ToolStripButton()
        Me.gbOrdenes = New System.Windows.Forms.GroupBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnArchivado = New System.Windows.Forms.Button()
        Me.btnNoArchivado = New System.Windows.Forms.Button()
        Me.btnBuscarOperario = New System.Windows.Forms.Button()
        Me.btnFiltrar = New System.Windows.Forms.Button()
        Me.btnBuscarCliente = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cbEstado = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.chFechaCreacion = New System.Windows.Forms.CheckBox()
        Me.pFechaPedido = New System.Windows.Forms.Panel()
        Me.dtFechaCFin = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dtFechaCIni = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chFechaFinalizacion = New System.Windows.Forms.CheckBox()
        Me.pFechaEntrega = New System.Windows.Forms.Panel()
        Me.dtFechaFFin = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtFechaFIni = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtOperario = New System.Windows.Forms.TextBox()
        Me.txtCliente = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtNPedidoCliente = New System.Windows.Forms.TextBox()
        Me.gbFiltro = New System.Windows.Forms.GroupBox()
        Me.Tabla = New System.Windows.Forms.DataGridView()
        Me.cNEmbarque = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNaviera = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTransitario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaEmbarque = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaPrecistaDescarga = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaDescarga = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cDivisa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cEstado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStrip1.SuspendLayout()
        Me.gbOrdenes.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pFechaPedido.SuspendLayout()
        Me.pFechaEntrega.SuspendLayout()
        Me.gbFiltro.SuspendLayout()
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnVer, Me.btnEliminar, Me.ToolStripSeparator2, Me.btnAlbaranar, Me.btnArchivar, Me.btnDesarchivar, Me.btnImprimir, Me.btnImprimir2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(1018, 25)
        Me.ToolStrip1.TabIndex = 3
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
        'btnVer
        '
        Me.btnVer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnVer.Enabled = False
        Me.btnVer.Image = CType(resources.GetObject("btnVer.Image"), System.Drawing.Image)
        Me.btnVer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnVer.Name = "btnVer"
        Me.btnVer.Size = New System.Drawing.Size(23, 22)
        Me.btnVer.Tag = ""
        Me.btnVer.ToolTipText = "Ver (F3)"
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
        'btnAlbaranar
        '
        Me.btnAlbaranar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAlbaranar.Image = CType(resources.GetObject("btnAlbaranar.Image"), System.Drawing.Image)
        Me.btnAlbaranar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAlbaranar.Name = "btnAlbaranar"
        Me.btnAlbaranar.Size = New System.Drawing.Size(23, 22)
        Me.btnAlbaranar.Text = "Albaranar"
        '
        'btnArchivar
        '
        Me.btnArchivar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnArchivar.Enabled = False
        Me.btnArchivar.Image = CType(resources.GetObject("btnArchivar.Image"), System.Drawing.Image)
        Me.btnArchivar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnArchivar.Name = "btnArchivar"
        Me.btnArchivar.Size = New System.Drawing.Size(23, 22)
        Me.btnArchivar.ToolTipText = "Archivar"
        '
        'btnDesarchivar
        '
        Me.btnDesarchivar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDesarchivar.Enabled = False
        Me.btnDesarchivar.Image = CType(resources.GetObject("btnDesarchivar.Image"), System.Drawing.Image)
        Me.btnDesarchivar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDesarchivar.Name = "btnDesarchivar"
        Me.btnDesarchivar.Size = New System.Drawing.Size(23, 22)
        Me.btnDesarchivar.ToolTipText = "Desarchivar"
        Me.btnDesarchivar.Visible = False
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
        'btnImprimir2
        '
        Me.btnImprimir2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir2.Image = CType(resources.GetObject("btnImprimir2.Image"), System.Drawing.Image)
        Me.btnImprimir2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir2.Name = "btnImprimir2"
        Me.btnImprimir2.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimir2.ToolTipText = "Imprimir Pedidos"
        '
        'gbOrdenes
        '
        Me.gbOrdenes.Controls.Add(Me.Tabla)
        Me.gbOrdenes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbOrdenes.Location = New System.Drawing.Point(0, 228)
        Me.gbOrdenes.Name = "gbOrdenes"
        Me.gbOrdenes.Size = New System.Drawing.Size(1018, 396)
        Me.gbOrdenes.TabIndex = 5
        Me.gbOrdenes.TabStop = False
        Me.gbOrdenes.Text = "Pedidos"
        '
        'btnArchivado
        '
        Me.btnArchivado.BackColor = System.Drawing.Color.White
        Me.btnArchivado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArchivado.Image = CType(resources.GetObject("btnArchivado.Image"), System.Drawing.Image)
        Me.btnArchivado.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnArchivado.Location = New System.Drawing.Point(2, 3)
        Me.btnArchivado.Name = "btnArchivado"
        Me.btnArchivado.Size = New System.Drawing.Size(40, 37)
        Me.btnArchivado.TabIndex = 156
        Me.ToolTip1.SetToolTip(Me.btnArchivado, "Ver Ordenes Archivadas")
        Me.btnArchivado.UseVisualStyleBackColor = False
        '
        'btnNoArchivado
        '
        Me.btnNoArchivado.BackColor = System.Drawing.Color.White
        Me.btnNoArchivado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNoArchivado.Image = CType(resources.GetObject("btnNoArchivado.Image"), System.Drawing.Image)
        Me.btnNoArchivado.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnNoArchivado.Location = New System.Drawing.Point(3, 1)
        Me.btnNoArchivado.Name = "btnNoArchivado"
        Me.btnNoArchivado.Size = New System.Drawing.Size(40, 38)
        Me.btnNoArchivado.TabIndex = 122
        Me.ToolTip1.SetToolTip(Me.btnNoArchivado, "VEr Ordenes No Archivadas")
        Me.btnNoArchivado.UseVisualStyleBackColor = False
        Me.btnNoArchivado.Visible = False
        '
        'btnBuscarOperario
        '
        Me.btnBuscarOperario.BackColor = System.Drawing.Color.White
        Me.btnBuscarOperario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarOperario.Image = CType(resources.GetObject("btnBuscarOperario.Image"), System.Drawing.Image)
        Me.btnBuscarOperario.Location = New System.Drawing.Point(578, 117)
        Me.btnBuscarOperario.Name = "btnBuscarOperario"
        Me.btnBuscarOperario.Size = New System.Drawing.Size(27, 27)
        Me.btnBuscarOperario.TabIndex = 158
        Me.ToolTip1.SetToolTip(Me.btnBuscarOperario, "Buscar Operario")
        Me.btnBuscarOperario.UseVisualStyleBackColor = False
        '
        'btnFiltrar
        '
        Me.btnFiltrar.BackColor = System.Drawing.Color.White
        Me.btnFiltrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Image = CType(resources.GetObject("btnFiltrar.Image"), System.Drawing.Image)
        Me.btnFiltrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrar.Location = New System.Drawing.Point(641, 117)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(75, 27)
        Me.btnFiltrar.TabIndex = 159
        Me.btnFiltrar.TabStop = False
        Me.btnFiltrar.Text = "Filtrar"
        Me.btnFiltrar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnFiltrar, "Buscar")
        Me.btnFiltrar.UseVisualStyleBackColor = False
        '
        'btnBuscarCliente
        '
        Me.btnBuscarCliente.BackColor = System.Drawing.Color.White
        Me.btnBuscarCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCliente.Image = CType(resources.GetObject("btnBuscarCliente.Image"), System.Drawing.Image)
        Me.btnBuscarCliente.Location = New System.Drawing.Point(663, 34)
        Me.btnBuscarCliente.Name = "btnBuscarCliente"
        Me.btnBuscarCliente.Size = New System.Drawing.Size(27, 27)
        Me.btnBuscarCliente.TabIndex = 161
        Me.ToolTip1.SetToolTip(Me.btnBuscarCliente, "Buscar Cliente")
        Me.btnBuscarCliente.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.cbEstado)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 25)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1018, 55)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Estado"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnArchivado)
        Me.Panel2.Controls.Add(Me.btnNoArchivado)
        Me.Panel2.Location = New System.Drawing.Point(295, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(45, 41)
        Me.Panel2.TabIndex = 157
        '
        'cbEstado
        '
        Me.cbEstado.BackColor = System.Drawing.SystemColors.Window
        Me.cbEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEstado.FormattingEnabled = True
        Me.cbEstado.Location = New System.Drawing.Point(109, 20)
        Me.cbEstado.Name = "cbEstado"
        Me.cbEstado.Size = New System.Drawing.Size(165, 21)
        Me.cbEstado.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(49, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Estado :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(31, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nº Pedido :"
        '
        'txtCodigo
        '
        Me.txtCodigo.Location = New System.Drawing.Point(109, 13)
        Me.txtCodigo.MaxLength = 6
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(100, 21)
        Me.txtCodigo.TabIndex = 1
        '
        'chFechaCreacion
        '
        Me.chFechaCreacion.AutoSize = True
        Me.chFechaCreacion.Location = New System.Drawing.Point(32, 67)
        Me.chFechaCreacion.Name = "chFechaCreacion"
        Me.chFechaCreacion.Size = New System.Drawing.Size(119, 17)
        Me.chFechaCreacion.TabIndex = 7
        Me.chFechaCreacion.Text = "Fecha de Pedido"
        Me.chFechaCreacion.UseVisualStyleBackColor = True
        '
        'pFechaPedido
        '
        Me.pFechaPedido.Controls.Add(Me.dtFechaCFin)
        Me.pFechaPedido.Controls.Add(Me.Label5)
        Me.pFechaPedido.Controls.Add(Me.dtFechaCIni)
        Me.pFechaPedido.Controls.Add(Me.Label4)
        Me.pFechaPedido.Location = New System.Drawing.Point(184, 61)
        Me.pFechaPedido.Name = "pFechaPedido"
        Me.pFechaPedido.Size = New System.Drawing.Size(345, 29)
        Me.pFechaPedido.TabIndex = 9
        Me.pFechaPedido.Visible = False
        '
        'dtFechaCFin
        '
        Me.dtFechaCFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaCFin.Location = New System.Drawing.Point(235, 3)
        Me.dtFechaCFin.Name = "dtFechaCFin"
        Me.dtFechaCFin.Size = New System.Drawing.Size(100, 21)
        Me.dtFechaCFin.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(176, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Hasta el"
        '
        'dtFechaCIni
        '
        Me.dtFechaCIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaCIni.Location = New System.Drawing.Point(70, 3)
        Me.dtFechaCIni.Name = "dtFechaCIni"
        Me.dtFechaCIni.Size = New System.Drawing.Size(100, 21)
        Me.dtFechaCIni.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Desde el"
        '
        'chFechaFinalizacion
        '
        Me.chFechaFinalizacion.AutoSize = True
        Me.chFechaFinalizacion.Location = New System.Drawing.Point(32, 95)
        Me.chFechaFinalizacion.Name = "chFechaFinalizacion"
        Me.chFechaFinalizacion.Size = New System.Drawing.Size(125, 17)
        Me.chFechaFinalizacion.TabIndex = 10
        Me.chFechaFinalizacion.Text = "Fecha de Entrega"
        Me.chFechaFinalizacion.UseVisualStyleBackColor = True
        '
        'pFechaEntrega
        '
        Me.pFechaEntrega.Controls.Add(Me.dtFechaFFin)
        Me.pFechaEntrega.Controls.Add(Me.Label6)
        Me.pFechaEntrega.Controls.Add(Me.dtFechaFIni)
        Me.pFechaEntrega.Controls.Add(Me.Label7)
        Me.pFechaEntrega.Location = New System.Drawing.Point(184, 89)
        Me.pFechaEntrega.Name = "pFechaEntrega"
        Me.pFechaEntrega.Size = New System.Drawing.Size(345, 29)
        Me.pFechaEntrega.TabIndex = 11
        Me.pFechaEntrega.Visible = False
        '
        'dtFechaFFin
        '
        Me.dtFechaFFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaFFin.Location = New System.Drawing.Point(235, 3)
        Me.dtFechaFFin.Name = "dtFechaFFin"
        Me.dtFechaFFin.Size = New System.Drawing.Size(100, 21)
        Me.dtFechaFFin.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(176, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Hasta el"
        '
        'dtFechaFIni
        '
        Me.dtFechaFIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaFIni.Location = New System.Drawing.Point(70, 3)
        Me.dtFechaFIni.Name = "dtFechaFIni"
        Me.dtFechaFIni.Size = New System.Drawing.Size(100, 21)
        Me.dtFechaFIni.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Desde el"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(37, 123)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Operario :"
        '
        'txtOperario
        '
        Me.txtOperario.Location = New System.Drawing.Point(109, 120)
        Me.txtOperario.MaxLength = 150
        Me.txtOperario.Name = "txtOperario"
        Me.txtOperario.Size = New System.Drawing.Size(463, 21)
        Me.txtOperario.TabIndex = 13
        '
        'txtCliente
        '
        Me.txtCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCliente.Location = New System.Drawing.Point(109, 38)
        Me.txtCliente.MaxLength = 150
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(548, 21)
        Me.txtCliente.TabIndex = 160
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(28, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 162
        Me.Label3.Text = "Proveedor :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(238, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(135, 13)
        Me.Label9.TabIndex = 163
        Me.Label9.Text = "Nº Pedido Proveedor :"
        '
        'txtNPedidoCliente
        '
        Me.txtNPedidoCliente.Location = New System.Drawing.Point(379, 13)
        Me.txtNPedidoCliente.MaxLength = 6
        Me.txtNPedidoCliente.Name = "txtNPedidoCliente"
        Me.txtNPedidoCliente.Size = New System.Drawing.Size(100, 21)
        Me.txtNPedidoCliente.TabIndex = 164
        '
        'gbFiltro
        '
        Me.gbFiltro.Controls.Add(Me.txtNPedidoCliente)
        Me.gbFiltro.Controls.Add(Me.Label9)
        Me.gbFiltro.Controls.Add(Me.Label3)
        Me.gbFiltro.Controls.Add(Me.btnBuscarCliente)
        Me.gbFiltro.Controls.Add(Me.txtCliente)
        Me.gbFiltro.Controls.Add(Me.btnFiltrar)
        Me.gbFiltro.Controls.Add(Me.btnBuscarOperario)
        Me.gbFiltro.Controls.Add(Me.txtOperario)
        Me.gbFiltro.Controls.Add(Me.Label8)
        Me.gbFiltro.Controls.Add(Me.pFechaEntrega)
        Me.gbFiltro.Controls.Add(Me.chFechaFinalizacion)
        Me.gbFiltro.Controls.Add(Me.pFechaPedido)
        Me.gbFiltro.Controls.Add(Me.chFechaCreacion)
        Me.gbFiltro.Controls.Add(Me.txtCodigo)
        Me.gbFiltro.Controls.Add(Me.Label1)
        Me.gbFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbFiltro.Location = New System.Drawing.Point(0, 80)
        Me.gbFiltro.Name = "gbFiltro"
        Me.gbFiltro.Size = New System.Drawing.Size(1018, 148)
        Me.gbFiltro.TabIndex = 4
        Me.gbFiltro.TabStop = False
        Me.gbFiltro.Text = "Filtro"
        '
        'Tabla
        '
        Me.Tabla.AllowUserToAddRows = False
        Me.Tabla.AllowUserToDeleteRows = False
        Me.Tabla.AllowUserToResizeRows = False
        Me.Tabla.BackgroundColor = System.Drawing.SystemColors.Window
        Me.Tabla.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNEmbarque, Me.cNaviera, Me.cTransitario, Me.cFechaEmbarque, Me.cFechaPrecistaDescarga, Me.cFechaDescarga, Me.cDivisa, Me.cEstado})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Location = New System.Drawing.Point(3, 17)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.ReadOnly = True
        Me.Tabla.RowHeadersVisible = False
        Me.Tabla.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Tabla.Size = New System.Drawing.Size(1012, 376)
        Me.Tabla.TabIndex = 1
        '
        'cNEmbarque
        '
        Me.cNEmbarque.HeaderText = "Nº Embarque"
        Me.cNEmbarque.Name = "cNEmbarque"
        Me.cNEmbarque.ReadOnly = True
        Me.cNEmbarque.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cNaviera
        '
        Me.cNaviera.HeaderText = "Naviera"
        Me.cNaviera.Name = "cNaviera"
        Me.cNaviera.ReadOnly = True
        Me.cNaviera.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cNaviera.Width = 210
        '
        'cTransitario
        '
        Me.cTransitario.HeaderText = "Transitario"
        Me.cTransitario.Name = "cTransitario"
        Me.cTransitario.ReadOnly = True
        Me.cTransitario.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cTransitario.Width = 210
        '
        'cFechaEmbarque
        '
        Me.cFechaEmbarque.HeaderText = "F. Embarque"
        Me.cFechaEmbarque.Name = "cFechaEmbarque"
        Me.cFechaEmbarque.ReadOnly = True
        Me.cFechaEmbarque.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cFechaEmbarque.Width = 95
        '
        'cFechaPrecistaDescarga
        '
        Me.cFechaPrecistaDescarga.HeaderText = "F. Prev. Desc."
        Me.cFechaPrecistaDescarga.Name = "cFechaPrecistaDescarga"
        Me.cFechaPrecistaDescarga.ReadOnly = True
        Me.cFechaPrecistaDescarga.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cFechaDescarga
        '
        Me.cFechaDescarga.HeaderText = "F. Descarga"
        Me.cFechaDescarga.Name = "cFechaDescarga"
        Me.cFechaDescarga.ReadOnly = True
        Me.cFechaDescarga.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cFechaDescarga.Width = 90
        '
        'cDivisa
        '
        Me.cDivisa.HeaderText = "Divisa"
        Me.cDivisa.Name = "cDivisa"
        Me.cDivisa.ReadOnly = True
        Me.cDivisa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cDivisa.Width = 60
        '
        'cEstado
        '
        Me.cEstado.HeaderText = "Estado"
        Me.cEstado.Name = "cEstado"
        Me.cEstado.ReadOnly = True
        Me.cEstado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'frmEmbarques
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1018, 624)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbOrdenes)
        Me.Controls.Add(Me.gbFiltro)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmEmbarques"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Embarques"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.gbOrdenes.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.pFechaPedido.ResumeLayout(False)
        Me.pFechaPedido.PerformLayout()
        Me.pFechaEntrega.ResumeLayout(False)
        Me.pFechaEntrega.PerformLayout()
        Me.gbFiltro.ResumeLayout(False)
        Me.gbFiltro.PerformLayout()
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnVer As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents gbOrdenes As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnAlbaranar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnArchivar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDesarchivar As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnArchivado As System.Windows.Forms.Button
    Friend WithEvents btnNoArchivado As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents cbEstado As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chFechaCreacion As System.Windows.Forms.CheckBox
    Friend WithEvents pFechaPedido As System.Windows.Forms.Panel
    Friend WithEvents dtFechaCFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtFechaCIni As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chFechaFinalizacion As System.Windows.Forms.CheckBox
    Friend WithEvents pFechaEntrega As System.Windows.Forms.Panel
    Friend WithEvents dtFechaFFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtFechaFIni As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtOperario As System.Windows.Forms.TextBox
    Friend WithEvents btnBuscarOperario As System.Windows.Forms.Button
    Friend WithEvents btnFiltrar As System.Windows.Forms.Button
    Friend WithEvents txtCliente As System.Windows.Forms.TextBox
    Friend WithEvents btnBuscarCliente As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtNPedidoCliente As System.Windows.Forms.TextBox
    Friend WithEvents gbFiltro As System.Windows.Forms.GroupBox
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnImprimir2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tabla As System.Windows.Forms.DataGridView
    Friend WithEvents cNEmbarque As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNaviera As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTransitario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaEmbarque As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaPrecistaDescarga As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaDescarga As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDivisa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cEstado As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
