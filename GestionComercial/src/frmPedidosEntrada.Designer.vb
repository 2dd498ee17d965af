<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> 
Partial Class frmPedidosEntrada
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPedidosEntrada))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton
        Me.btnVer = New System.Windows.Forms.ToolStripButton
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnAlbaranar = New System.Windows.Forms.ToolStripButton
        Me.btnArchivar = New System.Windows.Forms.ToolStripButton
        Me.btnDesarchivar = New System.Windows.Forms.ToolStripButton
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton
        Me.btnImprimir2 = New System.Windows.Forms.ToolStripButton
        Me.gbOrdenes = New System.Windows.Forms.GroupBox
        Me.Tabla = New System.Windows.Forms.ListView
        Me.cNPedido = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.cNPedidoProveedor = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.cCliente = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.cEstado = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.cFechaPedido = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.cFechaEntrega = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.cOperario = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.cBaseImponible = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.cTipoIVA = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.cImporteIVA = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.cTotal = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.lbTotalFactura = New System.Windows.Forms.Label
        Me.lbTotalIva = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lbTotalBase = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnArchivado = New System.Windows.Forms.Button
        Me.btnNoArchivado = New System.Windows.Forms.Button
        Me.btnBuscarOperario = New System.Windows.Forms.Button
        Me.btnFiltrar = New System.Windows.Forms.Button
        Me.btnBuscarCliente = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cbEstado = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtCodigo = New System.Windows.Forms.TextBox
        Me.chFechaCreacion = New System.Windows.Forms.CheckBox
        Me.pFechaPedido = New System.Windows.Forms.Panel
        Me.dtFechaCFin = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.dtFechaCIni = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.chFechaFinalizacion = New System.Windows.Forms.CheckBox
        Me.pFechaEntrega = New System.Windows.Forms.Panel
        Me.dtFechaFFin = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.dtFechaFIni = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtOperario = New System.Windows.Forms.TextBox
        Me.txtCliente = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtNPedidoCliente = New System.Windows.Forms.TextBox
        Me.gbFiltro = New System.Windows.Forms.GroupBox
        Me.pFechaEmbarque = New System.Windows.Forms.Panel
        Me.dtFechaEFin = New System.Windows.Forms.DateTimePicker
        Me.Label13 = New System.Windows.Forms.Label
        Me.dtFechaEIni = New System.Windows.Forms.DateTimePicker
        Me.Label14 = New System.Windows.Forms.Label
        Me.chFechaEmbarque = New System.Windows.Forms.CheckBox
        Me.cFechaEmbarque = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ToolStrip1.SuspendLayout()
        Me.gbOrdenes.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pFechaPedido.SuspendLayout()
        Me.pFechaEntrega.SuspendLayout()
        Me.gbFiltro.SuspendLayout()
        Me.pFechaEmbarque.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnVer, Me.btnEliminar, Me.ToolStripSeparator2, Me.btnAlbaranar, Me.btnArchivar, Me.btnDesarchivar, Me.btnImprimir, Me.btnImprimir2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(978, 25)
        Me.ToolStrip1.TabIndex = 0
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
        Me.gbOrdenes.Controls.Add(Me.GroupBox2)
        Me.gbOrdenes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbOrdenes.Location = New System.Drawing.Point(0, 254)
        Me.gbOrdenes.Name = "gbOrdenes"
        Me.gbOrdenes.Size = New System.Drawing.Size(978, 362)
        Me.gbOrdenes.TabIndex = 5
        Me.gbOrdenes.TabStop = False
        Me.gbOrdenes.Text = "Pedidos"
        '
        'Tabla
        '
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cNPedido, Me.cNPedidoProveedor, Me.cCliente, Me.cEstado, Me.cFechaPedido, Me.cFechaEntrega, Me.cFechaEmbarque, Me.cOperario, Me.cBaseImponible, Me.cTipoIVA, Me.cImporteIVA, Me.cTotal})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.FullRowSelect = True
        Me.Tabla.GridLines = True
        Me.Tabla.Location = New System.Drawing.Point(3, 17)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(972, 294)
        Me.Tabla.TabIndex = 0
        Me.Tabla.UseCompatibleStateImageBehavior = False
        Me.Tabla.View = System.Windows.Forms.View.Details
        '
        'cNPedido
        '
        Me.cNPedido.Text = ">"
        Me.cNPedido.Width = 80
        '
        'cNPedidoProveedor
        '
        Me.cNPedidoProveedor.Text = "Nº Ped. Prov."
        Me.cNPedidoProveedor.Width = 100
        '
        'cCliente
        '
        Me.cCliente.Text = "Proveedor"
        Me.cCliente.Width = 200
        '
        'cEstado
        '
        Me.cEstado.Text = "Estado"
        Me.cEstado.Width = 120
        '
        'cFechaPedido
        '
        Me.cFechaPedido.Text = "Fecha Ped."
        Me.cFechaPedido.Width = 80
        '
        'cFechaEntrega
        '
        Me.cFechaEntrega.Text = "Fecha Ent."
        Me.cFechaEntrega.Width = 80
        '
        'cOperario
        '
        Me.cOperario.Text = "Operario"
        Me.cOperario.Width = 100
        '
        'cBaseImponible
        '
        Me.cBaseImponible.Text = "B. Imponible"
        Me.cBaseImponible.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cBaseImponible.Width = 95
        '
        'cTipoIVA
        '
        Me.cTipoIVA.Text = "Tipo IVA"
        Me.cTipoIVA.Width = 90
        '
        'cImporteIVA
        '
        Me.cImporteIVA.Text = "Importe IVA"
        Me.cImporteIVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cImporteIVA.Width = 90
        '
        'cTotal
        '
        Me.cTotal.Text = "Total"
        Me.cTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cTotal.Width = 90
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.lbTotalFactura)
        Me.GroupBox2.Controls.Add(Me.lbTotalIva)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.lbTotalBase)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(3, 311)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(972, 48)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(553, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 13)
        Me.Label10.TabIndex = 170
        Me.Label10.Text = "Total IVA:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalFactura
        '
        Me.lbTotalFactura.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalFactura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalFactura.Location = New System.Drawing.Point(848, 17)
        Me.lbTotalFactura.Name = "lbTotalFactura"
        Me.lbTotalFactura.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalFactura.TabIndex = 165
        Me.lbTotalFactura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbTotalIva
        '
        Me.lbTotalIva.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalIva.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalIva.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalIva.Location = New System.Drawing.Point(624, 17)
        Me.lbTotalIva.Name = "lbTotalIva"
        Me.lbTotalIva.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalIva.TabIndex = 169
        Me.lbTotalIva.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(754, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 13)
        Me.Label11.TabIndex = 166
        Me.Label11.Text = "Total Pedidos:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(300, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(133, 13)
        Me.Label12.TabIndex = 168
        Me.Label12.Text = "Total Base Imponible:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalBase
        '
        Me.lbTotalBase.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalBase.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalBase.Location = New System.Drawing.Point(439, 17)
        Me.lbTotalBase.Name = "lbTotalBase"
        Me.lbTotalBase.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalBase.TabIndex = 167
        Me.lbTotalBase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btnBuscarOperario.Location = New System.Drawing.Point(578, 144)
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
        Me.btnFiltrar.Location = New System.Drawing.Point(641, 144)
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.cbEstado)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 25)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(978, 55)
        Me.GroupBox1.TabIndex = 1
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
        Me.cbEstado.TabIndex = 0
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
        Me.chFechaCreacion.TabIndex = 5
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
        Me.pFechaPedido.TabIndex = 6
        Me.pFechaPedido.Visible = False
        '
        'dtFechaCFin
        '
        Me.dtFechaCFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaCFin.Location = New System.Drawing.Point(235, 3)
        Me.dtFechaCFin.Name = "dtFechaCFin"
        Me.dtFechaCFin.Size = New System.Drawing.Size(100, 21)
        Me.dtFechaCFin.TabIndex = 1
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
        Me.dtFechaCIni.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Desde el"
        '
        'chFechaFinalizacion
        '
        Me.chFechaFinalizacion.AutoSize = True
        Me.chFechaFinalizacion.Location = New System.Drawing.Point(32, 95)
        Me.chFechaFinalizacion.Name = "chFechaFinalizacion"
        Me.chFechaFinalizacion.Size = New System.Drawing.Size(125, 17)
        Me.chFechaFinalizacion.TabIndex = 7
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
        Me.pFechaEntrega.TabIndex = 8
        Me.pFechaEntrega.Visible = False
        '
        'dtFechaFFin
        '
        Me.dtFechaFFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaFFin.Location = New System.Drawing.Point(235, 3)
        Me.dtFechaFFin.Name = "dtFechaFFin"
        Me.dtFechaFFin.Size = New System.Drawing.Size(100, 21)
        Me.dtFechaFFin.TabIndex = 1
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
        Me.dtFechaFIni.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Desde el"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(37, 150)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 13)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Operario :"
        '
        'txtOperario
        '
        Me.txtOperario.Location = New System.Drawing.Point(109, 147)
        Me.txtOperario.MaxLength = 150
        Me.txtOperario.Name = "txtOperario"
        Me.txtOperario.Size = New System.Drawing.Size(463, 21)
        Me.txtOperario.TabIndex = 12
        '
        'txtCliente
        '
        Me.txtCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCliente.Location = New System.Drawing.Point(109, 38)
        Me.txtCliente.MaxLength = 150
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(548, 21)
        Me.txtCliente.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(28, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 3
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
        Me.txtNPedidoCliente.TabIndex = 2
        '
        'gbFiltro
        '
        Me.gbFiltro.Controls.Add(Me.pFechaEmbarque)
        Me.gbFiltro.Controls.Add(Me.chFechaEmbarque)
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
        Me.gbFiltro.Size = New System.Drawing.Size(978, 174)
        Me.gbFiltro.TabIndex = 2
        Me.gbFiltro.TabStop = False
        Me.gbFiltro.Text = "Filtro"
        '
        'pFechaEmbarque
        '
        Me.pFechaEmbarque.Controls.Add(Me.dtFechaEFin)
        Me.pFechaEmbarque.Controls.Add(Me.Label13)
        Me.pFechaEmbarque.Controls.Add(Me.dtFechaEIni)
        Me.pFechaEmbarque.Controls.Add(Me.Label14)
        Me.pFechaEmbarque.Location = New System.Drawing.Point(184, 118)
        Me.pFechaEmbarque.Name = "pFechaEmbarque"
        Me.pFechaEmbarque.Size = New System.Drawing.Size(345, 29)
        Me.pFechaEmbarque.TabIndex = 10
        Me.pFechaEmbarque.Visible = False
        '
        'dtFechaEFin
        '
        Me.dtFechaEFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaEFin.Location = New System.Drawing.Point(235, 3)
        Me.dtFechaEFin.Name = "dtFechaEFin"
        Me.dtFechaEFin.Size = New System.Drawing.Size(100, 21)
        Me.dtFechaEFin.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(176, 7)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 13)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "Hasta el"
        '
        'dtFechaEIni
        '
        Me.dtFechaEIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaEIni.Location = New System.Drawing.Point(70, 3)
        Me.dtFechaEIni.Name = "dtFechaEIni"
        Me.dtFechaEIni.Size = New System.Drawing.Size(100, 21)
        Me.dtFechaEIni.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(7, 7)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(57, 13)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Desde el"
        '
        'chFechaEmbarque
        '
        Me.chFechaEmbarque.AutoSize = True
        Me.chFechaEmbarque.Location = New System.Drawing.Point(32, 124)
        Me.chFechaEmbarque.Name = "chFechaEmbarque"
        Me.chFechaEmbarque.Size = New System.Drawing.Size(139, 17)
        Me.chFechaEmbarque.TabIndex = 9
        Me.chFechaEmbarque.Text = "Fecha de Embarque"
        Me.chFechaEmbarque.UseVisualStyleBackColor = True
        '
        'cFechaEmbarque
        '
        Me.cFechaEmbarque.Text = "Fecha Emb."
        Me.cFechaEmbarque.Width = 80
        '
        'frmPedidosEntrada
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(978, 616)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbOrdenes)
        Me.Controls.Add(Me.gbFiltro)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmPedidosEntrada"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Pedidos Entrada"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.gbOrdenes.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.pFechaPedido.ResumeLayout(False)
        Me.pFechaPedido.PerformLayout()
        Me.pFechaEntrega.ResumeLayout(False)
        Me.pFechaEntrega.PerformLayout()
        Me.gbFiltro.ResumeLayout(False)
        Me.gbFiltro.PerformLayout()
        Me.pFechaEmbarque.ResumeLayout(False)
        Me.pFechaEmbarque.PerformLayout()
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
    Friend WithEvents Tabla As System.Windows.Forms.ListView
    Friend WithEvents cNPedido As System.Windows.Forms.ColumnHeader
    Friend WithEvents cCliente As System.Windows.Forms.ColumnHeader
    Friend WithEvents cEstado As System.Windows.Forms.ColumnHeader
    Friend WithEvents cFechaPedido As System.Windows.Forms.ColumnHeader
    Friend WithEvents cFechaEntrega As System.Windows.Forms.ColumnHeader
    Friend WithEvents cOperario As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cNPedidoProveedor As System.Windows.Forms.ColumnHeader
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
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbTotalFactura As System.Windows.Forms.Label
    Friend WithEvents lbTotalIva As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbTotalBase As System.Windows.Forms.Label
    Friend WithEvents cBaseImponible As System.Windows.Forms.ColumnHeader
    Friend WithEvents cTipoIVA As System.Windows.Forms.ColumnHeader
    Friend WithEvents cImporteIVA As System.Windows.Forms.ColumnHeader
    Friend WithEvents cTotal As System.Windows.Forms.ColumnHeader
    Friend WithEvents pFechaEmbarque As System.Windows.Forms.Panel
    Friend WithEvents dtFechaEFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents dtFechaEIni As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents chFechaEmbarque As System.Windows.Forms.CheckBox
    Friend WithEvents cFechaEmbarque As System.Windows.Forms.ColumnHeader
End Class
