<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListArtPendRecibiryFactCompras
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListArtPendRecibiryFactCompras))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lbTotalImp = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lbTotalRecibida = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbTotalCompra = New System.Windows.Forms.Label
        Me.lbTotalPendienteRecibir = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PanelFamilia = New System.Windows.Forms.Panel
        Me.ckSubfamilia = New System.Windows.Forms.CheckBox
        Me.lbRefFamilia = New System.Windows.Forms.Label
        Me.lbFamilia = New System.Windows.Forms.Label
        Me.btnBuscarFamilia = New System.Windows.Forms.Button
        Me.PanelSubfamilia = New System.Windows.Forms.Panel
        Me.lbRefSubfamilia = New System.Windows.Forms.Label
        Me.lbSubfamilia = New System.Windows.Forms.Label
        Me.btnBuscarSubfamilia = New System.Windows.Forms.Button
        Me.chSoloVendidos = New System.Windows.Forms.CheckBox
        Me.PanelFecha = New System.Windows.Forms.Panel
        Me.dtDesde = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.dtHasta = New System.Windows.Forms.DateTimePicker
        Me.ckFechaLiquidación = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.chCliente = New System.Windows.Forms.CheckBox
        Me.pCliente = New System.Windows.Forms.Panel
        Me.lbNCliente = New System.Windows.Forms.Label
        Me.btnBuscaCliente = New System.Windows.Forms.Button
        Me.lbCliente = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbAgrupacion = New System.Windows.Forms.ComboBox
        Me.pValorado = New System.Windows.Forms.Panel
        Me.cbTipoCoste = New System.Windows.Forms.ComboBox
        Me.pCompras = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtNumFacturas = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.ckTemporada = New System.Windows.Forms.CheckBox
        Me.ckCalidad = New System.Windows.Forms.CheckBox
        Me.ckMarca = New System.Windows.Forms.CheckBox
        Me.ckFamilia = New System.Windows.Forms.CheckBox
        Me.ckCategoria = New System.Windows.Forms.CheckBox
        Me.PanelCategoria = New System.Windows.Forms.Panel
        Me.lbRefCategoria = New System.Windows.Forms.Label
        Me.lbCategoria = New System.Windows.Forms.Label
        Me.btnBuscarCategoria = New System.Windows.Forms.Button
        Me.PanelArticulo = New System.Windows.Forms.Panel
        Me.btnBuscarArticulo = New System.Windows.Forms.Button
        Me.txtRefArticulo = New System.Windows.Forms.TextBox
        Me.lbNomArticulo = New System.Windows.Forms.Label
        Me.ckArticulo = New System.Windows.Forms.CheckBox
        Me.btnFiltrar = New System.Windows.Forms.Button
        Me.PanelMarca = New System.Windows.Forms.Panel
        Me.lbRefMarca = New System.Windows.Forms.Label
        Me.btnBuscarMarca = New System.Windows.Forms.Button
        Me.lbMarca = New System.Windows.Forms.Label
        Me.PanelCalidad = New System.Windows.Forms.Panel
        Me.lbRefCalidad = New System.Windows.Forms.Label
        Me.btnBuscarCalidad = New System.Windows.Forms.Button
        Me.lbCalidad = New System.Windows.Forms.Label
        Me.PanelTemporada = New System.Windows.Forms.Panel
        Me.lbRefTemporada = New System.Windows.Forms.Label
        Me.btnBuscarTemporada = New System.Windows.Forms.Button
        Me.lbTemporada = New System.Windows.Forms.Label
        Me.TreeGrid = New AdvancedDataGridView.TreeGridView
        Me.cNombreArticulo2 = New AdvancedDataGridView.TreeGridColumn
        Me.cReferencia2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cColor2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTalla = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cStockPendienteRecibir = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cStockRecibido = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cStockCompra = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecio2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cImporte2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanelFamilia.SuspendLayout()
        Me.PanelSubfamilia.SuspendLayout()
        Me.PanelFecha.SuspendLayout()
        Me.pCliente.SuspendLayout()
        Me.pValorado.SuspendLayout()
        Me.pCompras.SuspendLayout()
        Me.PanelCategoria.SuspendLayout()
        Me.PanelArticulo.SuspendLayout()
        Me.PanelMarca.SuspendLayout()
        Me.PanelCalidad.SuspendLayout()
        Me.PanelTemporada.SuspendLayout()
        CType(Me.TreeGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnImprimir})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1018, 25)
        Me.ToolStrip1.TabIndex = 6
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
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lbTotalImp)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.lbTotalRecibida)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.lbTotalCompra)
        Me.GroupBox2.Controls.Add(Me.lbTotalPendienteRecibir)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Location = New System.Drawing.Point(0, 673)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1018, 57)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Totales"
        '
        'lbTotalImp
        '
        Me.lbTotalImp.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalImp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalImp.Location = New System.Drawing.Point(905, 29)
        Me.lbTotalImp.Name = "lbTotalImp"
        Me.lbTotalImp.Size = New System.Drawing.Size(103, 19)
        Me.lbTotalImp.TabIndex = 21
        Me.lbTotalImp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(902, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(90, 13)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "Total Importe:"
        '
        'lbTotalRecibida
        '
        Me.lbTotalRecibida.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalRecibida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalRecibida.Location = New System.Drawing.Point(497, 29)
        Me.lbTotalRecibida.Name = "lbTotalRecibida"
        Me.lbTotalRecibida.Size = New System.Drawing.Size(103, 19)
        Me.lbTotalRecibida.TabIndex = 13
        Me.lbTotalRecibida.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(493, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Recibida:"
        '
        'lbTotalCompra
        '
        Me.lbTotalCompra.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalCompra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalCompra.Location = New System.Drawing.Point(745, 29)
        Me.lbTotalCompra.Name = "lbTotalCompra"
        Me.lbTotalCompra.Size = New System.Drawing.Size(103, 19)
        Me.lbTotalCompra.TabIndex = 9
        Me.lbTotalCompra.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalPendienteRecibir
        '
        Me.lbTotalPendienteRecibir.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalPendienteRecibir.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalPendienteRecibir.Location = New System.Drawing.Point(621, 29)
        Me.lbTotalPendienteRecibir.Name = "lbTotalPendienteRecibir"
        Me.lbTotalPendienteRecibir.Size = New System.Drawing.Size(103, 19)
        Me.lbTotalPendienteRecibir.TabIndex = 8
        Me.lbTotalPendienteRecibir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(742, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Compra:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(617, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(111, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Pendiente Recibir:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PanelFamilia)
        Me.GroupBox1.Controls.Add(Me.chSoloVendidos)
        Me.GroupBox1.Controls.Add(Me.PanelFecha)
        Me.GroupBox1.Controls.Add(Me.ckFechaLiquidación)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.chCliente)
        Me.GroupBox1.Controls.Add(Me.pCliente)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cbAgrupacion)
        Me.GroupBox1.Controls.Add(Me.pValorado)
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
        Me.GroupBox1.Size = New System.Drawing.Size(1018, 283)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filtro"
        '
        'PanelFamilia
        '
        Me.PanelFamilia.Controls.Add(Me.ckSubfamilia)
        Me.PanelFamilia.Controls.Add(Me.lbRefFamilia)
        Me.PanelFamilia.Controls.Add(Me.lbFamilia)
        Me.PanelFamilia.Controls.Add(Me.btnBuscarFamilia)
        Me.PanelFamilia.Controls.Add(Me.PanelSubfamilia)
        Me.PanelFamilia.Location = New System.Drawing.Point(81, 41)
        Me.PanelFamilia.Name = "PanelFamilia"
        Me.PanelFamilia.Size = New System.Drawing.Size(897, 48)
        Me.PanelFamilia.TabIndex = 321
        Me.PanelFamilia.Visible = False
        '
        'ckSubfamilia
        '
        Me.ckSubfamilia.AutoSize = True
        Me.ckSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckSubfamilia.Location = New System.Drawing.Point(3, 28)
        Me.ckSubfamilia.Name = "ckSubfamilia"
        Me.ckSubfamilia.Size = New System.Drawing.Size(86, 17)
        Me.ckSubfamilia.TabIndex = 292
        Me.ckSubfamilia.Text = "Subfamilia"
        '
        'lbRefFamilia
        '
        Me.lbRefFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefFamilia.Location = New System.Drawing.Point(45, 0)
        Me.lbRefFamilia.Name = "lbRefFamilia"
        Me.lbRefFamilia.Size = New System.Drawing.Size(138, 21)
        Me.lbRefFamilia.TabIndex = 274
        Me.lbRefFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbFamilia
        '
        Me.lbFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFamilia.Location = New System.Drawing.Point(192, 0)
        Me.lbFamilia.Name = "lbFamilia"
        Me.lbFamilia.Size = New System.Drawing.Size(647, 21)
        Me.lbFamilia.TabIndex = 273
        Me.lbFamilia.Text = "<NINGUNA>"
        Me.lbFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarFamilia
        '
        Me.btnBuscarFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarFamilia.Image = CType(resources.GetObject("btnBuscarFamilia.Image"), System.Drawing.Image)
        Me.btnBuscarFamilia.Location = New System.Drawing.Point(849, 0)
        Me.btnBuscarFamilia.Name = "btnBuscarFamilia"
        Me.btnBuscarFamilia.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscarFamilia.TabIndex = 265
        Me.btnBuscarFamilia.TabStop = False
        '
        'PanelSubfamilia
        '
        Me.PanelSubfamilia.Controls.Add(Me.lbRefSubfamilia)
        Me.PanelSubfamilia.Controls.Add(Me.lbSubfamilia)
        Me.PanelSubfamilia.Controls.Add(Me.btnBuscarSubfamilia)
        Me.PanelSubfamilia.Location = New System.Drawing.Point(92, 24)
        Me.PanelSubfamilia.Name = "PanelSubfamilia"
        Me.PanelSubfamilia.Size = New System.Drawing.Size(805, 23)
        Me.PanelSubfamilia.TabIndex = 300
        Me.PanelSubfamilia.Visible = False
        '
        'lbRefSubfamilia
        '
        Me.lbRefSubfamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefSubfamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefSubfamilia.Location = New System.Drawing.Point(3, 1)
        Me.lbRefSubfamilia.Name = "lbRefSubfamilia"
        Me.lbRefSubfamilia.Size = New System.Drawing.Size(115, 21)
        Me.lbRefSubfamilia.TabIndex = 295
        Me.lbRefSubfamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbSubfamilia
        '
        Me.lbSubfamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbSubfamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSubfamilia.Location = New System.Drawing.Point(124, 1)
        Me.lbSubfamilia.Name = "lbSubfamilia"
        Me.lbSubfamilia.Size = New System.Drawing.Size(623, 21)
        Me.lbSubfamilia.TabIndex = 294
        Me.lbSubfamilia.Text = "<NINGUNA>"
        Me.lbSubfamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarSubfamilia
        '
        Me.btnBuscarSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarSubfamilia.Image = CType(resources.GetObject("btnBuscarSubfamilia.Image"), System.Drawing.Image)
        Me.btnBuscarSubfamilia.Location = New System.Drawing.Point(757, 1)
        Me.btnBuscarSubfamilia.Name = "btnBuscarSubfamilia"
        Me.btnBuscarSubfamilia.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscarSubfamilia.TabIndex = 293
        Me.btnBuscarSubfamilia.TabStop = False
        '
        'chSoloVendidos
        '
        Me.chSoloVendidos.AutoSize = True
        Me.chSoloVendidos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chSoloVendidos.Location = New System.Drawing.Point(9, 253)
        Me.chSoloVendidos.Name = "chSoloVendidos"
        Me.chSoloVendidos.Size = New System.Drawing.Size(262, 17)
        Me.chSoloVendidos.TabIndex = 320
        Me.chSoloVendidos.Text = "Ver solo articulos con cantidad comprada"
        '
        'PanelFecha
        '
        Me.PanelFecha.Controls.Add(Me.dtDesde)
        Me.PanelFecha.Controls.Add(Me.Label7)
        Me.PanelFecha.Controls.Add(Me.Label8)
        Me.PanelFecha.Controls.Add(Me.dtHasta)
        Me.PanelFecha.Location = New System.Drawing.Point(132, 222)
        Me.PanelFecha.Name = "PanelFecha"
        Me.PanelFecha.Size = New System.Drawing.Size(326, 26)
        Me.PanelFecha.TabIndex = 319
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
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 15)
        Me.Label7.TabIndex = 165
        Me.Label7.Text = "Desde:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(156, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 15)
        Me.Label8.TabIndex = 167
        Me.Label8.Text = "Hasta:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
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
        'ckFechaLiquidación
        '
        Me.ckFechaLiquidación.AutoSize = True
        Me.ckFechaLiquidación.Checked = True
        Me.ckFechaLiquidación.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckFechaLiquidación.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckFechaLiquidación.Location = New System.Drawing.Point(9, 226)
        Me.ckFechaLiquidación.Name = "ckFechaLiquidación"
        Me.ckFechaLiquidación.Size = New System.Drawing.Size(63, 17)
        Me.ckFechaLiquidación.TabIndex = 318
        Me.ckFechaLiquidación.Text = "Fecha "
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(299, 253)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 15)
        Me.Label4.TabIndex = 317
        Me.Label4.Text = "Valorar a :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chCliente
        '
        Me.chCliente.AutoSize = True
        Me.chCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCliente.Location = New System.Drawing.Point(9, 200)
        Me.chCliente.Name = "chCliente"
        Me.chCliente.Size = New System.Drawing.Size(85, 17)
        Me.chCliente.TabIndex = 312
        Me.chCliente.Text = "Proveedor"
        '
        'pCliente
        '
        Me.pCliente.Controls.Add(Me.lbNCliente)
        Me.pCliente.Controls.Add(Me.btnBuscaCliente)
        Me.pCliente.Controls.Add(Me.lbCliente)
        Me.pCliente.Location = New System.Drawing.Point(126, 196)
        Me.pCliente.Name = "pCliente"
        Me.pCliente.Size = New System.Drawing.Size(852, 23)
        Me.pCliente.TabIndex = 313
        Me.pCliente.Visible = False
        '
        'lbNCliente
        '
        Me.lbNCliente.BackColor = System.Drawing.SystemColors.Info
        Me.lbNCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNCliente.Location = New System.Drawing.Point(0, 0)
        Me.lbNCliente.Name = "lbNCliente"
        Me.lbNCliente.Size = New System.Drawing.Size(138, 21)
        Me.lbNCliente.TabIndex = 280
        Me.lbNCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscaCliente
        '
        Me.btnBuscaCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscaCliente.Image = CType(resources.GetObject("btnBuscaCliente.Image"), System.Drawing.Image)
        Me.btnBuscaCliente.Location = New System.Drawing.Point(804, 0)
        Me.btnBuscaCliente.Name = "btnBuscaCliente"
        Me.btnBuscaCliente.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscaCliente.TabIndex = 268
        Me.btnBuscaCliente.TabStop = False
        '
        'lbCliente
        '
        Me.lbCliente.BackColor = System.Drawing.SystemColors.Info
        Me.lbCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCliente.Location = New System.Drawing.Point(147, 0)
        Me.lbCliente.Name = "lbCliente"
        Me.lbCliente.Size = New System.Drawing.Size(647, 21)
        Me.lbCliente.TabIndex = 279
        Me.lbCliente.Text = "<NINGUNA>"
        Me.lbCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(478, 227)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 15)
        Me.Label2.TabIndex = 309
        Me.Label2.Text = "Agrupado por:"
        '
        'cbAgrupacion
        '
        Me.cbAgrupacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAgrupacion.FormattingEnabled = True
        Me.cbAgrupacion.Items.AddRange(New Object() {"Sin Agrupar", "Familias", "Categorías", "Temporadas"})
        Me.cbAgrupacion.Location = New System.Drawing.Point(568, 226)
        Me.cbAgrupacion.Name = "cbAgrupacion"
        Me.cbAgrupacion.Size = New System.Drawing.Size(200, 21)
        Me.cbAgrupacion.TabIndex = 308
        '
        'pValorado
        '
        Me.pValorado.Controls.Add(Me.cbTipoCoste)
        Me.pValorado.Controls.Add(Me.pCompras)
        Me.pValorado.Location = New System.Drawing.Point(377, 246)
        Me.pValorado.Name = "pValorado"
        Me.pValorado.Size = New System.Drawing.Size(430, 28)
        Me.pValorado.TabIndex = 307
        '
        'cbTipoCoste
        '
        Me.cbTipoCoste.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoCoste.FormattingEnabled = True
        Me.cbTipoCoste.Items.AddRange(New Object() {"Precio Medio Ponderado", "Último Precio", "Precio Medio Ultimas X Compras"})
        Me.cbTipoCoste.Location = New System.Drawing.Point(3, 4)
        Me.cbTipoCoste.Name = "cbTipoCoste"
        Me.cbTipoCoste.Size = New System.Drawing.Size(200, 21)
        Me.cbTipoCoste.TabIndex = 304
        '
        'pCompras
        '
        Me.pCompras.Controls.Add(Me.Label5)
        Me.pCompras.Controls.Add(Me.txtNumFacturas)
        Me.pCompras.Controls.Add(Me.Label11)
        Me.pCompras.Location = New System.Drawing.Point(231, 1)
        Me.pCompras.Name = "pCompras"
        Me.pCompras.Size = New System.Drawing.Size(194, 27)
        Me.pCompras.TabIndex = 305
        Me.pCompras.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(134, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 15)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "compras"
        '
        'txtNumFacturas
        '
        Me.txtNumFacturas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumFacturas.Location = New System.Drawing.Point(65, 3)
        Me.txtNumFacturas.MaxLength = 50
        Me.txtNumFacturas.Name = "txtNumFacturas"
        Me.txtNumFacturas.Size = New System.Drawing.Size(63, 21)
        Me.txtNumFacturas.TabIndex = 1
        Me.txtNumFacturas.Text = "10"
        Me.txtNumFacturas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(10, 6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 15)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Últimas"
        '
        'ckTemporada
        '
        Me.ckTemporada.AutoSize = True
        Me.ckTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckTemporada.Location = New System.Drawing.Point(9, 147)
        Me.ckTemporada.Name = "ckTemporada"
        Me.ckTemporada.Size = New System.Drawing.Size(91, 17)
        Me.ckTemporada.TabIndex = 4
        Me.ckTemporada.Text = "Temporada"
        '
        'ckCalidad
        '
        Me.ckCalidad.AutoSize = True
        Me.ckCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckCalidad.Location = New System.Drawing.Point(9, 122)
        Me.ckCalidad.Name = "ckCalidad"
        Me.ckCalidad.Size = New System.Drawing.Size(69, 17)
        Me.ckCalidad.TabIndex = 3
        Me.ckCalidad.Text = "Calidad"
        '
        'ckMarca
        '
        Me.ckMarca.AutoSize = True
        Me.ckMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckMarca.Location = New System.Drawing.Point(9, 96)
        Me.ckMarca.Name = "ckMarca"
        Me.ckMarca.Size = New System.Drawing.Size(60, 17)
        Me.ckMarca.TabIndex = 2
        Me.ckMarca.Text = "Marca"
        '
        'ckFamilia
        '
        Me.ckFamilia.AutoSize = True
        Me.ckFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckFamilia.Location = New System.Drawing.Point(9, 45)
        Me.ckFamilia.Name = "ckFamilia"
        Me.ckFamilia.Size = New System.Drawing.Size(66, 17)
        Me.ckFamilia.TabIndex = 1
        Me.ckFamilia.Text = "Familia"
        '
        'ckCategoria
        '
        Me.ckCategoria.AutoSize = True
        Me.ckCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckCategoria.Location = New System.Drawing.Point(9, 20)
        Me.ckCategoria.Name = "ckCategoria"
        Me.ckCategoria.Size = New System.Drawing.Size(82, 17)
        Me.ckCategoria.TabIndex = 0
        Me.ckCategoria.Text = "Categoría"
        '
        'PanelCategoria
        '
        Me.PanelCategoria.Controls.Add(Me.lbRefCategoria)
        Me.PanelCategoria.Controls.Add(Me.lbCategoria)
        Me.PanelCategoria.Controls.Add(Me.btnBuscarCategoria)
        Me.PanelCategoria.Location = New System.Drawing.Point(126, 15)
        Me.PanelCategoria.Name = "PanelCategoria"
        Me.PanelCategoria.Size = New System.Drawing.Size(852, 23)
        Me.PanelCategoria.TabIndex = 284
        Me.PanelCategoria.Visible = False
        '
        'lbRefCategoria
        '
        Me.lbRefCategoria.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefCategoria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefCategoria.Location = New System.Drawing.Point(0, 0)
        Me.lbRefCategoria.Name = "lbRefCategoria"
        Me.lbRefCategoria.Size = New System.Drawing.Size(138, 21)
        Me.lbRefCategoria.TabIndex = 283
        Me.lbRefCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCategoria
        '
        Me.lbCategoria.BackColor = System.Drawing.SystemColors.Info
        Me.lbCategoria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCategoria.Location = New System.Drawing.Point(147, 0)
        Me.lbCategoria.Name = "lbCategoria"
        Me.lbCategoria.Size = New System.Drawing.Size(647, 21)
        Me.lbCategoria.TabIndex = 282
        Me.lbCategoria.Text = "<NINGUNA>"
        Me.lbCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarCategoria
        '
        Me.btnBuscarCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCategoria.Image = CType(resources.GetObject("btnBuscarCategoria.Image"), System.Drawing.Image)
        Me.btnBuscarCategoria.Location = New System.Drawing.Point(804, 0)
        Me.btnBuscarCategoria.Name = "btnBuscarCategoria"
        Me.btnBuscarCategoria.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscarCategoria.TabIndex = 264
        Me.btnBuscarCategoria.TabStop = False
        '
        'PanelArticulo
        '
        Me.PanelArticulo.Controls.Add(Me.btnBuscarArticulo)
        Me.PanelArticulo.Controls.Add(Me.txtRefArticulo)
        Me.PanelArticulo.Controls.Add(Me.lbNomArticulo)
        Me.PanelArticulo.Location = New System.Drawing.Point(126, 166)
        Me.PanelArticulo.Name = "PanelArticulo"
        Me.PanelArticulo.Size = New System.Drawing.Size(852, 26)
        Me.PanelArticulo.TabIndex = 6
        Me.PanelArticulo.Visible = False
        '
        'btnBuscarArticulo
        '
        Me.btnBuscarArticulo.Image = CType(resources.GetObject("btnBuscarArticulo.Image"), System.Drawing.Image)
        Me.btnBuscarArticulo.Location = New System.Drawing.Point(159, 2)
        Me.btnBuscarArticulo.Name = "btnBuscarArticulo"
        Me.btnBuscarArticulo.Size = New System.Drawing.Size(36, 24)
        Me.btnBuscarArticulo.TabIndex = 134
        Me.btnBuscarArticulo.TabStop = False
        '
        'txtRefArticulo
        '
        Me.txtRefArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefArticulo.Location = New System.Drawing.Point(3, 4)
        Me.txtRefArticulo.MaxLength = 50
        Me.txtRefArticulo.Name = "txtRefArticulo"
        Me.txtRefArticulo.Size = New System.Drawing.Size(145, 21)
        Me.txtRefArticulo.TabIndex = 0
        '
        'lbNomArticulo
        '
        Me.lbNomArticulo.BackColor = System.Drawing.SystemColors.Info
        Me.lbNomArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNomArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNomArticulo.Location = New System.Drawing.Point(204, 4)
        Me.lbNomArticulo.Name = "lbNomArticulo"
        Me.lbNomArticulo.Size = New System.Drawing.Size(590, 21)
        Me.lbNomArticulo.TabIndex = 135
        Me.lbNomArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ckArticulo
        '
        Me.ckArticulo.AutoSize = True
        Me.ckArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckArticulo.Location = New System.Drawing.Point(9, 174)
        Me.ckArticulo.Name = "ckArticulo"
        Me.ckArticulo.Size = New System.Drawing.Size(69, 17)
        Me.ckArticulo.TabIndex = 5
        Me.ckArticulo.Text = "Artículo"
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Image = CType(resources.GetObject("btnFiltrar.Image"), System.Drawing.Image)
        Me.btnFiltrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrar.Location = New System.Drawing.Point(849, 233)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(117, 38)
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
        Me.PanelMarca.Location = New System.Drawing.Point(126, 92)
        Me.PanelMarca.Name = "PanelMarca"
        Me.PanelMarca.Size = New System.Drawing.Size(852, 23)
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
        Me.lbRefMarca.Size = New System.Drawing.Size(138, 21)
        Me.lbRefMarca.TabIndex = 276
        Me.lbRefMarca.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarMarca
        '
        Me.btnBuscarMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarMarca.Image = CType(resources.GetObject("btnBuscarMarca.Image"), System.Drawing.Image)
        Me.btnBuscarMarca.Location = New System.Drawing.Point(804, 0)
        Me.btnBuscarMarca.Name = "btnBuscarMarca"
        Me.btnBuscarMarca.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscarMarca.TabIndex = 266
        Me.btnBuscarMarca.TabStop = False
        '
        'lbMarca
        '
        Me.lbMarca.BackColor = System.Drawing.SystemColors.Info
        Me.lbMarca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMarca.Location = New System.Drawing.Point(147, 0)
        Me.lbMarca.Name = "lbMarca"
        Me.lbMarca.Size = New System.Drawing.Size(647, 21)
        Me.lbMarca.TabIndex = 275
        Me.lbMarca.Text = "<NINGUNA>"
        Me.lbMarca.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelCalidad
        '
        Me.PanelCalidad.Controls.Add(Me.lbRefCalidad)
        Me.PanelCalidad.Controls.Add(Me.btnBuscarCalidad)
        Me.PanelCalidad.Controls.Add(Me.lbCalidad)
        Me.PanelCalidad.Location = New System.Drawing.Point(126, 118)
        Me.PanelCalidad.Name = "PanelCalidad"
        Me.PanelCalidad.Size = New System.Drawing.Size(852, 23)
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
        Me.lbRefCalidad.Size = New System.Drawing.Size(138, 21)
        Me.lbRefCalidad.TabIndex = 278
        Me.lbRefCalidad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarCalidad
        '
        Me.btnBuscarCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCalidad.Image = CType(resources.GetObject("btnBuscarCalidad.Image"), System.Drawing.Image)
        Me.btnBuscarCalidad.Location = New System.Drawing.Point(804, 0)
        Me.btnBuscarCalidad.Name = "btnBuscarCalidad"
        Me.btnBuscarCalidad.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscarCalidad.TabIndex = 267
        Me.btnBuscarCalidad.TabStop = False
        '
        'lbCalidad
        '
        Me.lbCalidad.BackColor = System.Drawing.SystemColors.Info
        Me.lbCalidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCalidad.Location = New System.Drawing.Point(147, 0)
        Me.lbCalidad.Name = "lbCalidad"
        Me.lbCalidad.Size = New System.Drawing.Size(647, 21)
        Me.lbCalidad.TabIndex = 277
        Me.lbCalidad.Text = "<NINGUNA>"
        Me.lbCalidad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelTemporada
        '
        Me.PanelTemporada.Controls.Add(Me.lbRefTemporada)
        Me.PanelTemporada.Controls.Add(Me.btnBuscarTemporada)
        Me.PanelTemporada.Controls.Add(Me.lbTemporada)
        Me.PanelTemporada.Location = New System.Drawing.Point(126, 144)
        Me.PanelTemporada.Name = "PanelTemporada"
        Me.PanelTemporada.Size = New System.Drawing.Size(852, 23)
        Me.PanelTemporada.TabIndex = 289
        Me.PanelTemporada.Visible = False
        '
        'lbRefTemporada
        '
        Me.lbRefTemporada.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefTemporada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefTemporada.Location = New System.Drawing.Point(0, 0)
        Me.lbRefTemporada.Name = "lbRefTemporada"
        Me.lbRefTemporada.Size = New System.Drawing.Size(138, 21)
        Me.lbRefTemporada.TabIndex = 280
        Me.lbRefTemporada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarTemporada
        '
        Me.btnBuscarTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarTemporada.Image = CType(resources.GetObject("btnBuscarTemporada.Image"), System.Drawing.Image)
        Me.btnBuscarTemporada.Location = New System.Drawing.Point(804, 0)
        Me.btnBuscarTemporada.Name = "btnBuscarTemporada"
        Me.btnBuscarTemporada.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscarTemporada.TabIndex = 268
        Me.btnBuscarTemporada.TabStop = False
        '
        'lbTemporada
        '
        Me.lbTemporada.BackColor = System.Drawing.SystemColors.Info
        Me.lbTemporada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTemporada.Location = New System.Drawing.Point(147, 0)
        Me.lbTemporada.Name = "lbTemporada"
        Me.lbTemporada.Size = New System.Drawing.Size(647, 21)
        Me.lbTemporada.TabIndex = 279
        Me.lbTemporada.Text = "<NINGUNA>"
        Me.lbTemporada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TreeGrid
        '
        Me.TreeGrid.AllowUserToAddRows = False
        Me.TreeGrid.AllowUserToDeleteRows = False
        Me.TreeGrid.AllowUserToResizeRows = False
        Me.TreeGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TreeGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNombreArticulo2, Me.cReferencia2, Me.cColor2, Me.cTalla, Me.cStockPendienteRecibir, Me.cStockRecibido, Me.cStockCompra, Me.cPrecio2, Me.cImporte2})
        Me.TreeGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.TreeGrid.ImageList = Nothing
        Me.TreeGrid.Location = New System.Drawing.Point(0, 308)
        Me.TreeGrid.Name = "TreeGrid"
        Me.TreeGrid.RowHeadersVisible = False
        Me.TreeGrid.Size = New System.Drawing.Size(1018, 365)
        Me.TreeGrid.TabIndex = 308
        '
        'cNombreArticulo2
        '
        Me.cNombreArticulo2.DefaultNodeImage = Nothing
        Me.cNombreArticulo2.HeaderText = "Articulo"
        Me.cNombreArticulo2.Name = "cNombreArticulo2"
        Me.cNombreArticulo2.ReadOnly = True
        Me.cNombreArticulo2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cNombreArticulo2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNombreArticulo2.Width = 200
        '
        'cReferencia2
        '
        Me.cReferencia2.HeaderText = "Referencia"
        Me.cReferencia2.Name = "cReferencia2"
        Me.cReferencia2.ReadOnly = True
        Me.cReferencia2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cColor2
        '
        Me.cColor2.HeaderText = "Color"
        Me.cColor2.Name = "cColor2"
        Me.cColor2.ReadOnly = True
        Me.cColor2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cTalla
        '
        Me.cTalla.HeaderText = "Talla"
        Me.cTalla.Name = "cTalla"
        Me.cTalla.ReadOnly = True
        Me.cTalla.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cStockPendienteRecibir
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cStockPendienteRecibir.DefaultCellStyle = DataGridViewCellStyle1
        Me.cStockPendienteRecibir.HeaderText = "Pend. Recibir"
        Me.cStockPendienteRecibir.Name = "cStockPendienteRecibir"
        Me.cStockPendienteRecibir.ReadOnly = True
        Me.cStockPendienteRecibir.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cStockRecibido
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cStockRecibido.DefaultCellStyle = DataGridViewCellStyle2
        Me.cStockRecibido.HeaderText = "Recibida"
        Me.cStockRecibido.Name = "cStockRecibido"
        Me.cStockRecibido.ReadOnly = True
        Me.cStockRecibido.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cStockCompra
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cStockCompra.DefaultCellStyle = DataGridViewCellStyle3
        Me.cStockCompra.HeaderText = "Compra"
        Me.cStockCompra.Name = "cStockCompra"
        Me.cStockCompra.ReadOnly = True
        Me.cStockCompra.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cPrecio2
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecio2.DefaultCellStyle = DataGridViewCellStyle4
        Me.cPrecio2.HeaderText = "Precio"
        Me.cPrecio2.Name = "cPrecio2"
        Me.cPrecio2.ReadOnly = True
        Me.cPrecio2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cImporte2
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImporte2.DefaultCellStyle = DataGridViewCellStyle5
        Me.cImporte2.HeaderText = "Importe"
        Me.cImporte2.Name = "cImporte2"
        Me.cImporte2.ReadOnly = True
        Me.cImporte2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = ">"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 45
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 220
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn4.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 110
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn5.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 110
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn6.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Cant. Recibida"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.ToolTipText = "Cantidad Recibida"
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn7.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn7.HeaderText = "Cant. Pend. Recib."
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.ToolTipText = "Cantidad Pendiente de Recibir"
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn8.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn8.HeaderText = "Cant. Albaranes"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.ToolTipText = "Cantidad Vendida en Albaranes"
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn9.HeaderText = "Cant. Facturas"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.ToolTipText = "Cantidad Facturada"
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn10.HeaderText = "Cant. Pend. Serv."
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.ToolTipText = "Cantidad Pendiente de Servir"
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn11.HeaderText = "Stock Actual"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.ToolTipText = "Stock Actual en Almacenes"
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn12.HeaderText = "Stock Potencial"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.ToolTipText = "Stock Potencial (Stock Actual + Stock Pendiente de Recibir)"
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn13.HeaderText = "Precio"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.ToolTipText = "Precio"
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn14.HeaderText = "Importe"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.ToolTipText = "Importe"
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'frmListArtPendRecibiryFactCompras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1018, 730)
        Me.ControlBox = False
        Me.Controls.Add(Me.TreeGrid)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "frmListArtPendRecibiryFactCompras"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Articulos Pendientes de Recibir y Facturados Compras"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PanelFamilia.ResumeLayout(False)
        Me.PanelFamilia.PerformLayout()
        Me.PanelSubfamilia.ResumeLayout(False)
        Me.PanelFecha.ResumeLayout(False)
        Me.pCliente.ResumeLayout(False)
        Me.pValorado.ResumeLayout(False)
        Me.pCompras.ResumeLayout(False)
        Me.pCompras.PerformLayout()
        Me.PanelCategoria.ResumeLayout(False)
        Me.PanelArticulo.ResumeLayout(False)
        Me.PanelArticulo.PerformLayout()
        Me.PanelMarca.ResumeLayout(False)
        Me.PanelCalidad.ResumeLayout(False)
        Me.PanelTemporada.ResumeLayout(False)
        CType(Me.TreeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbTotalRecibida As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbTotalCompra As System.Windows.Forms.Label
    Friend WithEvents lbTotalPendienteRecibir As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ckTemporada As System.Windows.Forms.CheckBox
    Friend WithEvents ckCalidad As System.Windows.Forms.CheckBox
    Friend WithEvents ckMarca As System.Windows.Forms.CheckBox
    Friend WithEvents ckFamilia As System.Windows.Forms.CheckBox
    Friend WithEvents ckCategoria As System.Windows.Forms.CheckBox
    Friend WithEvents PanelCategoria As System.Windows.Forms.Panel
    Friend WithEvents lbRefCategoria As System.Windows.Forms.Label
    Friend WithEvents lbCategoria As System.Windows.Forms.Label
    Friend WithEvents btnBuscarCategoria As System.Windows.Forms.Button
    Friend WithEvents PanelArticulo As System.Windows.Forms.Panel
    Friend WithEvents btnBuscarArticulo As System.Windows.Forms.Button
    Friend WithEvents txtRefArticulo As System.Windows.Forms.TextBox
    Friend WithEvents lbNomArticulo As System.Windows.Forms.Label
    Friend WithEvents ckArticulo As System.Windows.Forms.CheckBox
    Friend WithEvents btnFiltrar As System.Windows.Forms.Button
    Friend WithEvents PanelMarca As System.Windows.Forms.Panel
    Friend WithEvents lbRefMarca As System.Windows.Forms.Label
    Friend WithEvents btnBuscarMarca As System.Windows.Forms.Button
    Friend WithEvents lbMarca As System.Windows.Forms.Label
    Friend WithEvents PanelCalidad As System.Windows.Forms.Panel
    Friend WithEvents lbRefCalidad As System.Windows.Forms.Label
    Friend WithEvents btnBuscarCalidad As System.Windows.Forms.Button
    Friend WithEvents lbCalidad As System.Windows.Forms.Label
    Friend WithEvents PanelTemporada As System.Windows.Forms.Panel
    Friend WithEvents lbRefTemporada As System.Windows.Forms.Label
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
    Friend WithEvents pValorado As System.Windows.Forms.Panel
    Friend WithEvents cbTipoCoste As System.Windows.Forms.ComboBox
    Friend WithEvents pCompras As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtNumFacturas As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lbTotalImp As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TreeGrid As AdvancedDataGridView.TreeGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbAgrupacion As System.Windows.Forms.ComboBox
    Friend WithEvents cNombreArticulo2 As AdvancedDataGridView.TreeGridColumn
    Friend WithEvents cReferencia2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStockPendienteRecibir As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStockRecibido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStockCompra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecio2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporte2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chCliente As System.Windows.Forms.CheckBox
    Friend WithEvents pCliente As System.Windows.Forms.Panel
    Friend WithEvents lbNCliente As System.Windows.Forms.Label
    Friend WithEvents btnBuscaCliente As System.Windows.Forms.Button
    Friend WithEvents lbCliente As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chSoloVendidos As System.Windows.Forms.CheckBox
    Friend WithEvents PanelFecha As System.Windows.Forms.Panel
    Friend WithEvents dtDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents ckFechaLiquidación As System.Windows.Forms.CheckBox
    Friend WithEvents PanelFamilia As System.Windows.Forms.Panel
    Friend WithEvents ckSubfamilia As System.Windows.Forms.CheckBox
    Friend WithEvents lbRefFamilia As System.Windows.Forms.Label
    Friend WithEvents lbFamilia As System.Windows.Forms.Label
    Friend WithEvents btnBuscarFamilia As System.Windows.Forms.Button
    Friend WithEvents PanelSubfamilia As System.Windows.Forms.Panel
    Friend WithEvents lbRefSubfamilia As System.Windows.Forms.Label
    Friend WithEvents lbSubfamilia As System.Windows.Forms.Label
    Friend WithEvents btnBuscarSubfamilia As System.Windows.Forms.Button
End Class
