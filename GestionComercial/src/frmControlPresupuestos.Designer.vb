<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmControlPresupuestos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmControlPresupuestos))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton()
        Me.btnVer = New System.Windows.Forms.ToolStripButton()
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnCambioEstado = New System.Windows.Forms.ToolStripButton()
        Me.btnPasarAPedido = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnArchivar = New System.Windows.Forms.ToolStripButton()
        Me.btnDesarchivar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton()
        Me.btnImprimir2 = New System.Windows.Forms.ToolStripButton()
        Me.gbOrdenes = New System.Windows.Forms.GroupBox()
        Me.Tabla = New System.Windows.Forms.DataGridView()
        Me.cNPresupuesto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaRespuesta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cEstado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cOperario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cRepresentante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImporteTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsAbrir = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsEliminar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnCopiar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSeleccionarTodo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lbTotalImporte = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnArchivado = New System.Windows.Forms.Button()
        Me.btnNoArchivado = New System.Windows.Forms.Button()
        Me.btnBuscarOperario = New System.Windows.Forms.Button()
        Me.btnFiltrar = New System.Windows.Forms.Button()
        Me.btnBuscarCliente = New System.Windows.Forms.Button()
        Me.btnBuscarRepresentante = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cbEstado = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.chFechaCreacion = New System.Windows.Forms.CheckBox()
        Me.pFechaPresupuesto = New System.Windows.Forms.Panel()
        Me.dtFechaCFin = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dtFechaCIni = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chFechaRespuesta = New System.Windows.Forms.CheckBox()
        Me.pFechaRespuesta = New System.Windows.Forms.Panel()
        Me.dtFechaFFin = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtFechaFIni = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtOperario = New System.Windows.Forms.TextBox()
        Me.txtCliente = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.gbFiltro = New System.Windows.Forms.GroupBox()
        Me.txtRepresentante = New System.Windows.Forms.TextBox()
        Me.lbLabelRepresentante = New System.Windows.Forms.Label()
        Me.BarraEstado = New System.Windows.Forms.StatusStrip()
        Me.lbProgreso = New System.Windows.Forms.ToolStripStatusLabel()
        Me.BarraProgreso = New System.Windows.Forms.ToolStripProgressBar()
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
        Me.ToolStrip1.SuspendLayout()
        Me.gbOrdenes.SuspendLayout()
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pFechaPresupuesto.SuspendLayout()
        Me.pFechaRespuesta.SuspendLayout()
        Me.gbFiltro.SuspendLayout()
        Me.BarraEstado.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnVer, Me.btnEliminar, Me.ToolStripSeparator2, Me.btnCambioEstado, Me.btnPasarAPedido, Me.ToolStripSeparator3, Me.btnArchivar, Me.btnDesarchivar, Me.ToolStripSeparator4, Me.btnImprimir, Me.btnImprimir2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(966, 25)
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
        Me.btnVer.ToolTipText = "Abrir (F3)"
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
        'btnCambioEstado
        '
        Me.btnCambioEstado.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCambioEstado.Enabled = False
        Me.btnCambioEstado.Image = CType(resources.GetObject("btnCambioEstado.Image"), System.Drawing.Image)
        Me.btnCambioEstado.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCambioEstado.Name = "btnCambioEstado"
        Me.btnCambioEstado.Size = New System.Drawing.Size(23, 22)
        Me.btnCambioEstado.Text = "Cambio de Estado"
        '
        'btnPasarAPedido
        '
        Me.btnPasarAPedido.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPasarAPedido.Image = CType(resources.GetObject("btnPasarAPedido.Image"), System.Drawing.Image)
        Me.btnPasarAPedido.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPasarAPedido.Name = "btnPasarAPedido"
        Me.btnPasarAPedido.Size = New System.Drawing.Size(23, 22)
        Me.btnPasarAPedido.Text = "Pasar a Pedido"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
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
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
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
        Me.btnImprimir2.ToolTipText = "Imprimir Presupuestos"
        '
        'gbOrdenes
        '
        Me.gbOrdenes.Controls.Add(Me.Tabla)
        Me.gbOrdenes.Controls.Add(Me.Panel1)
        Me.gbOrdenes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbOrdenes.Location = New System.Drawing.Point(0, 249)
        Me.gbOrdenes.Name = "gbOrdenes"
        Me.gbOrdenes.Size = New System.Drawing.Size(966, 414)
        Me.gbOrdenes.TabIndex = 5
        Me.gbOrdenes.TabStop = False
        Me.gbOrdenes.Text = "Presupuestos"
        '
        'Tabla
        '
        Me.Tabla.AllowUserToAddRows = False
        Me.Tabla.AllowUserToDeleteRows = False
        Me.Tabla.AllowUserToOrderColumns = True
        Me.Tabla.AllowUserToResizeRows = False
        Me.Tabla.BackgroundColor = System.Drawing.Color.White
        Me.Tabla.ColumnHeadersHeight = 24
        Me.Tabla.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNPresupuesto, Me.cFecha, Me.cFechaRespuesta, Me.cCliente, Me.cEstado, Me.cOperario, Me.cRepresentante, Me.cImporteTotal})
        Me.Tabla.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Location = New System.Drawing.Point(3, 17)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.ReadOnly = True
        Me.Tabla.RowHeadersVisible = False
        Me.Tabla.RowTemplate.Height = 18
        Me.Tabla.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Tabla.ShowEditingIcon = False
        Me.Tabla.Size = New System.Drawing.Size(960, 359)
        Me.Tabla.TabIndex = 4
        '
        'cNPresupuesto
        '
        Me.cNPresupuesto.HeaderText = "Nº Presup."
        Me.cNPresupuesto.Name = "cNPresupuesto"
        Me.cNPresupuesto.ReadOnly = True
        Me.cNPresupuesto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cNPresupuesto.Width = 80
        '
        'cFecha
        '
        Me.cFecha.HeaderText = "Fecha"
        Me.cFecha.Name = "cFecha"
        Me.cFecha.ReadOnly = True
        Me.cFecha.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cFecha.Width = 92
        '
        'cFechaRespuesta
        '
        Me.cFechaRespuesta.HeaderText = "F. Respuesta"
        Me.cFechaRespuesta.Name = "cFechaRespuesta"
        Me.cFechaRespuesta.ReadOnly = True
        Me.cFechaRespuesta.Width = 92
        '
        'cCliente
        '
        Me.cCliente.HeaderText = "Cliente"
        Me.cCliente.Name = "cCliente"
        Me.cCliente.ReadOnly = True
        Me.cCliente.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cCliente.Width = 300
        '
        'cEstado
        '
        Me.cEstado.HeaderText = "Estado"
        Me.cEstado.Name = "cEstado"
        Me.cEstado.ReadOnly = True
        Me.cEstado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cEstado.Width = 90
        '
        'cOperario
        '
        Me.cOperario.HeaderText = "Operario"
        Me.cOperario.Name = "cOperario"
        Me.cOperario.ReadOnly = True
        '
        'cRepresentante
        '
        Me.cRepresentante.HeaderText = "Representante"
        Me.cRepresentante.Name = "cRepresentante"
        Me.cRepresentante.ReadOnly = True
        '
        'cImporteTotal
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImporteTotal.DefaultCellStyle = DataGridViewCellStyle1
        Me.cImporteTotal.HeaderText = "Importe"
        Me.cImporteTotal.Name = "cImporteTotal"
        Me.cImporteTotal.ReadOnly = True
        Me.cImporteTotal.Width = 70
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsAbrir, Me.tsEliminar, Me.ToolStripSeparator6, Me.btnCopiar, Me.ToolStripSeparator5, Me.btnSeleccionarTodo})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(206, 104)
        '
        'tsAbrir
        '
        Me.tsAbrir.Image = CType(resources.GetObject("tsAbrir.Image"), System.Drawing.Image)
        Me.tsAbrir.Name = "tsAbrir"
        Me.tsAbrir.ShortcutKeyDisplayString = "F3"
        Me.tsAbrir.Size = New System.Drawing.Size(205, 22)
        Me.tsAbrir.Text = "Abrir"
        '
        'tsEliminar
        '
        Me.tsEliminar.Image = CType(resources.GetObject("tsEliminar.Image"), System.Drawing.Image)
        Me.tsEliminar.Name = "tsEliminar"
        Me.tsEliminar.ShortcutKeyDisplayString = "F5"
        Me.tsEliminar.Size = New System.Drawing.Size(205, 22)
        Me.tsEliminar.Text = "Eliminar"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(202, 6)
        '
        'btnCopiar
        '
        Me.btnCopiar.Image = CType(resources.GetObject("btnCopiar.Image"), System.Drawing.Image)
        Me.btnCopiar.Name = "btnCopiar"
        Me.btnCopiar.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.btnCopiar.Size = New System.Drawing.Size(205, 22)
        Me.btnCopiar.Text = "Copiar"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(202, 6)
        '
        'btnSeleccionarTodo
        '
        Me.btnSeleccionarTodo.Image = CType(resources.GetObject("btnSeleccionarTodo.Image"), System.Drawing.Image)
        Me.btnSeleccionarTodo.Name = "btnSeleccionarTodo"
        Me.btnSeleccionarTodo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.btnSeleccionarTodo.Size = New System.Drawing.Size(205, 22)
        Me.btnSeleccionarTodo.Text = "Seleccionar Todo"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.lbTotalImporte)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(3, 376)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(960, 35)
        Me.Panel1.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(722, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(90, 13)
        Me.Label11.TabIndex = 160
        Me.Label11.Text = "Total Importe:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalImporte
        '
        Me.lbTotalImporte.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTotalImporte.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalImporte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalImporte.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalImporte.Location = New System.Drawing.Point(818, 8)
        Me.lbTotalImporte.Name = "lbTotalImporte"
        Me.lbTotalImporte.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalImporte.TabIndex = 159
        Me.lbTotalImporte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btnBuscarOperario.Location = New System.Drawing.Point(661, 119)
        Me.btnBuscarOperario.Name = "btnBuscarOperario"
        Me.btnBuscarOperario.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarOperario.TabIndex = 158
        Me.ToolTip1.SetToolTip(Me.btnBuscarOperario, "Buscar Operario")
        Me.btnBuscarOperario.UseVisualStyleBackColor = True
        '
        'btnFiltrar
        '
        Me.btnFiltrar.BackColor = System.Drawing.Color.White
        Me.btnFiltrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Image = CType(resources.GetObject("btnFiltrar.Image"), System.Drawing.Image)
        Me.btnFiltrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrar.Location = New System.Drawing.Point(694, 144)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(83, 25)
        Me.btnFiltrar.TabIndex = 159
        Me.btnFiltrar.TabStop = False
        Me.btnFiltrar.Text = "Filtrar"
        Me.btnFiltrar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnFiltrar, "Buscar")
        Me.btnFiltrar.UseVisualStyleBackColor = True
        '
        'btnBuscarCliente
        '
        Me.btnBuscarCliente.BackColor = System.Drawing.Color.White
        Me.btnBuscarCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCliente.Image = CType(resources.GetObject("btnBuscarCliente.Image"), System.Drawing.Image)
        Me.btnBuscarCliente.Location = New System.Drawing.Point(661, 38)
        Me.btnBuscarCliente.Name = "btnBuscarCliente"
        Me.btnBuscarCliente.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarCliente.TabIndex = 161
        Me.ToolTip1.SetToolTip(Me.btnBuscarCliente, "Buscar Cliente")
        Me.btnBuscarCliente.UseVisualStyleBackColor = True
        '
        'btnBuscarRepresentante
        '
        Me.btnBuscarRepresentante.BackColor = System.Drawing.Color.White
        Me.btnBuscarRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarRepresentante.Image = CType(resources.GetObject("btnBuscarRepresentante.Image"), System.Drawing.Image)
        Me.btnBuscarRepresentante.Location = New System.Drawing.Point(661, 146)
        Me.btnBuscarRepresentante.Name = "btnBuscarRepresentante"
        Me.btnBuscarRepresentante.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarRepresentante.TabIndex = 167
        Me.ToolTip1.SetToolTip(Me.btnBuscarRepresentante, "Buscar Operario")
        Me.btnBuscarRepresentante.UseVisualStyleBackColor = True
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
        Me.GroupBox1.Size = New System.Drawing.Size(966, 51)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Estado"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnArchivado)
        Me.Panel2.Controls.Add(Me.btnNoArchivado)
        Me.Panel2.Location = New System.Drawing.Point(312, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(45, 39)
        Me.Panel2.TabIndex = 157
        '
        'cbEstado
        '
        Me.cbEstado.BackColor = System.Drawing.SystemColors.Window
        Me.cbEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEstado.FormattingEnabled = True
        Me.cbEstado.Location = New System.Drawing.Point(111, 20)
        Me.cbEstado.Name = "cbEstado"
        Me.cbEstado.Size = New System.Drawing.Size(165, 21)
        Me.cbEstado.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(55, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Estado:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nº Presupuesto:"
        '
        'txtCodigo
        '
        Me.txtCodigo.Location = New System.Drawing.Point(111, 13)
        Me.txtCodigo.MaxLength = 10
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(100, 21)
        Me.txtCodigo.TabIndex = 1
        '
        'chFechaCreacion
        '
        Me.chFechaCreacion.AutoSize = True
        Me.chFechaCreacion.Location = New System.Drawing.Point(13, 67)
        Me.chFechaCreacion.Name = "chFechaCreacion"
        Me.chFechaCreacion.Size = New System.Drawing.Size(151, 17)
        Me.chFechaCreacion.TabIndex = 7
        Me.chFechaCreacion.Text = "Fecha de Presupuesto"
        Me.chFechaCreacion.UseVisualStyleBackColor = True
        '
        'pFechaPresupuesto
        '
        Me.pFechaPresupuesto.Controls.Add(Me.dtFechaCFin)
        Me.pFechaPresupuesto.Controls.Add(Me.Label5)
        Me.pFechaPresupuesto.Controls.Add(Me.dtFechaCIni)
        Me.pFechaPresupuesto.Controls.Add(Me.Label4)
        Me.pFechaPresupuesto.Location = New System.Drawing.Point(168, 60)
        Me.pFechaPresupuesto.Name = "pFechaPresupuesto"
        Me.pFechaPresupuesto.Size = New System.Drawing.Size(345, 25)
        Me.pFechaPresupuesto.TabIndex = 9
        Me.pFechaPresupuesto.Visible = False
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
        'chFechaRespuesta
        '
        Me.chFechaRespuesta.AutoSize = True
        Me.chFechaRespuesta.Location = New System.Drawing.Point(13, 94)
        Me.chFechaRespuesta.Name = "chFechaRespuesta"
        Me.chFechaRespuesta.Size = New System.Drawing.Size(140, 17)
        Me.chFechaRespuesta.TabIndex = 10
        Me.chFechaRespuesta.Text = "Fecha de Respuesta"
        Me.chFechaRespuesta.UseVisualStyleBackColor = True
        '
        'pFechaRespuesta
        '
        Me.pFechaRespuesta.Controls.Add(Me.dtFechaFFin)
        Me.pFechaRespuesta.Controls.Add(Me.Label6)
        Me.pFechaRespuesta.Controls.Add(Me.dtFechaFIni)
        Me.pFechaRespuesta.Controls.Add(Me.Label7)
        Me.pFechaRespuesta.Location = New System.Drawing.Point(168, 88)
        Me.pFechaRespuesta.Name = "pFechaRespuesta"
        Me.pFechaRespuesta.Size = New System.Drawing.Size(345, 25)
        Me.pFechaRespuesta.TabIndex = 11
        Me.pFechaRespuesta.Visible = False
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
        Me.Label8.Location = New System.Drawing.Point(43, 122)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Operario:"
        '
        'txtOperario
        '
        Me.txtOperario.Location = New System.Drawing.Point(111, 119)
        Me.txtOperario.MaxLength = 150
        Me.txtOperario.Name = "txtOperario"
        Me.txtOperario.Size = New System.Drawing.Size(548, 21)
        Me.txtOperario.TabIndex = 13
        '
        'txtCliente
        '
        Me.txtCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCliente.Location = New System.Drawing.Point(111, 38)
        Me.txtCliente.MaxLength = 150
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(548, 21)
        Me.txtCliente.TabIndex = 160
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(55, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 162
        Me.Label3.Text = "Cliente:"
        '
        'gbFiltro
        '
        Me.gbFiltro.Controls.Add(Me.btnBuscarRepresentante)
        Me.gbFiltro.Controls.Add(Me.txtRepresentante)
        Me.gbFiltro.Controls.Add(Me.lbLabelRepresentante)
        Me.gbFiltro.Controls.Add(Me.Label3)
        Me.gbFiltro.Controls.Add(Me.btnBuscarCliente)
        Me.gbFiltro.Controls.Add(Me.txtCliente)
        Me.gbFiltro.Controls.Add(Me.btnFiltrar)
        Me.gbFiltro.Controls.Add(Me.btnBuscarOperario)
        Me.gbFiltro.Controls.Add(Me.txtOperario)
        Me.gbFiltro.Controls.Add(Me.Label8)
        Me.gbFiltro.Controls.Add(Me.pFechaRespuesta)
        Me.gbFiltro.Controls.Add(Me.chFechaRespuesta)
        Me.gbFiltro.Controls.Add(Me.pFechaPresupuesto)
        Me.gbFiltro.Controls.Add(Me.chFechaCreacion)
        Me.gbFiltro.Controls.Add(Me.txtCodigo)
        Me.gbFiltro.Controls.Add(Me.Label1)
        Me.gbFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbFiltro.Location = New System.Drawing.Point(0, 76)
        Me.gbFiltro.Name = "gbFiltro"
        Me.gbFiltro.Size = New System.Drawing.Size(966, 173)
        Me.gbFiltro.TabIndex = 4
        Me.gbFiltro.TabStop = False
        Me.gbFiltro.Text = "Filtro"
        '
        'txtRepresentante
        '
        Me.txtRepresentante.Location = New System.Drawing.Point(111, 145)
        Me.txtRepresentante.MaxLength = 150
        Me.txtRepresentante.Name = "txtRepresentante"
        Me.txtRepresentante.Size = New System.Drawing.Size(548, 21)
        Me.txtRepresentante.TabIndex = 166
        '
        'lbLabelRepresentante
        '
        Me.lbLabelRepresentante.AutoSize = True
        Me.lbLabelRepresentante.Location = New System.Drawing.Point(10, 148)
        Me.lbLabelRepresentante.Name = "lbLabelRepresentante"
        Me.lbLabelRepresentante.Size = New System.Drawing.Size(95, 13)
        Me.lbLabelRepresentante.TabIndex = 165
        Me.lbLabelRepresentante.Text = "Representante:"
        '
        'BarraEstado
        '
        Me.BarraEstado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbProgreso, Me.BarraProgreso})
        Me.BarraEstado.Location = New System.Drawing.Point(0, 685)
        Me.BarraEstado.Name = "BarraEstado"
        Me.BarraEstado.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.BarraEstado.Size = New System.Drawing.Size(977, 22)
        Me.BarraEstado.TabIndex = 173
        Me.BarraEstado.Text = "StatusStrip1"
        Me.BarraEstado.Visible = False
        '
        'lbProgreso
        '
        Me.lbProgreso.Name = "lbProgreso"
        Me.lbProgreso.Size = New System.Drawing.Size(67, 17)
        Me.lbProgreso.Text = "Guardando: "
        '
        'BarraProgreso
        '
        Me.BarraProgreso.Name = "BarraProgreso"
        Me.BarraProgreso.Size = New System.Drawing.Size(600, 16)
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº Pedido"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Ped. Cliente"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn2.Width = 110
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Fecha"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "F. Entrega"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Cliente"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Estado"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn6.Width = 90
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Operario"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn8.HeaderText = "Representante"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 70
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn9.HeaderText = "Importe"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 70
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn10.HeaderText = "Imp. Pend."
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn11.HeaderText = "Disponible"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 80
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Disponible"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 80
        '
        'frmControlPresupuestos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(966, 663)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbOrdenes)
        Me.Controls.Add(Me.gbFiltro)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.BarraEstado)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmControlPresupuestos"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Presupuestos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.gbOrdenes.ResumeLayout(False)
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.pFechaPresupuesto.ResumeLayout(False)
        Me.pFechaPresupuesto.PerformLayout()
        Me.pFechaRespuesta.ResumeLayout(False)
        Me.pFechaRespuesta.PerformLayout()
        Me.gbFiltro.ResumeLayout(False)
        Me.gbFiltro.PerformLayout()
        Me.BarraEstado.ResumeLayout(False)
        Me.BarraEstado.PerformLayout()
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
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnArchivar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDesarchivar As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnArchivado As Button
    Friend WithEvents btnNoArchivado As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents txtCodigo As TextBox
    Friend WithEvents cbEstado As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents chFechaCreacion As CheckBox
    Friend WithEvents pFechaPresupuesto As Panel
    Friend WithEvents dtFechaCFin As DateTimePicker
    Friend WithEvents Label5 As Label
    Friend WithEvents dtFechaCIni As DateTimePicker
    Friend WithEvents Label4 As Label
    Friend WithEvents chFechaRespuesta As CheckBox
    Friend WithEvents pFechaRespuesta As Panel
    Friend WithEvents dtFechaFFin As DateTimePicker
    Friend WithEvents Label6 As Label
    Friend WithEvents dtFechaFIni As DateTimePicker
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents txtOperario As TextBox
    Friend WithEvents btnBuscarOperario As Button
    Friend WithEvents btnFiltrar As Button
    Friend WithEvents txtCliente As TextBox
    Friend WithEvents btnBuscarCliente As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents gbFiltro As GroupBox
    Friend WithEvents btnBuscarRepresentante As Button
    Friend WithEvents txtRepresentante As TextBox
    Friend WithEvents lbLabelRepresentante As Label
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnImprimir2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tabla As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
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
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lbTotalImporte As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BarraEstado As System.Windows.Forms.StatusStrip
    Friend WithEvents lbProgreso As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BarraProgreso As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents btnCopiar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSeleccionarTodo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsAbrir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsEliminar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cNPresupuesto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaRespuesta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cEstado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cOperario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cRepresentante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnCambioEstado As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnPasarAPedido As System.Windows.Forms.ToolStripButton
End Class
