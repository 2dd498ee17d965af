Partial Class frmStock
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStock))
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Barra = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnRegularizar = New System.Windows.Forms.ToolStripButton
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton
        Me.btnIncrementar = New System.Windows.Forms.ToolStripButton
        Me.btnEliminarTarifa = New System.Windows.Forms.ToolStripButton
        Me.btnImprimirEtiq = New System.Windows.Forms.ToolStripButton
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TablaArticulos = New System.Windows.Forms.DataGridView
        Me.cNArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cReferenciaArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNombreArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cColorArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTallaArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTemporadaArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCompraVentaArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cStockArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cStockMinArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNStockActArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNStockMinArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cMedidaArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNumEtiqArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ckArticulosSinStock = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.txtFamilia = New System.Windows.Forms.TextBox
        Me.chFamilia = New System.Windows.Forms.CheckBox
        Me.btnFiltrar = New System.Windows.Forms.Button
        Me.btnBuscar = New System.Windows.Forms.Button
        Me.lbY = New System.Windows.Forms.Label
        Me.StockMax = New System.Windows.Forms.NumericUpDown
        Me.stockMin = New System.Windows.Forms.NumericUpDown
        Me.lbEntre = New System.Windows.Forms.Label
        Me.chStock = New System.Windows.Forms.CheckBox
        Me.txtArticulo = New System.Windows.Forms.TextBox
        Me.chNombre = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbUbicacion = New System.Windows.Forms.ComboBox
        Me.lbFecha = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TablaMaterias = New System.Windows.Forms.DataGridView
        Me.cNMatPrima = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cMedidaMatPrima = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNombreMatPrima = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cColorMatPrima = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cStockMatPrima = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cStockMinMatPrima = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNStockMatPrima = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNStockMinMatPrima = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecioMatPrima = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNPrecioMatPrima = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPendEntMatPrima = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ckMateriasPrimasSinStock = New System.Windows.Forms.CheckBox
        Me.btnFiltrarM = New System.Windows.Forms.Button
        Me.btnBuscarM = New System.Windows.Forms.Button
        Me.lbYM = New System.Windows.Forms.Label
        Me.StockMaxM = New System.Windows.Forms.NumericUpDown
        Me.StockMinM = New System.Windows.Forms.NumericUpDown
        Me.lbEntreM = New System.Windows.Forms.Label
        Me.chStockM = New System.Windows.Forms.CheckBox
        Me.txtNombreM = New System.Windows.Forms.TextBox
        Me.chNombreM = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbUbicacionM = New System.Windows.Forms.ComboBox
        Me.lbFechaM = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Barra.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.TablaArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.StockMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stockMin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.TablaMaterias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.StockMaxM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StockMinM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Barra
        '
        Me.Barra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnRegularizar, Me.btnImprimir, Me.btnIncrementar, Me.btnEliminarTarifa, Me.btnImprimirEtiq})
        Me.Barra.Location = New System.Drawing.Point(0, 0)
        Me.Barra.Name = "Barra"
        Me.Barra.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.Barra.Size = New System.Drawing.Size(1119, 25)
        Me.Barra.TabIndex = 4
        Me.Barra.Text = "ToolStrip1"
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
        'btnRegularizar
        '
        Me.btnRegularizar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRegularizar.Image = CType(resources.GetObject("btnRegularizar.Image"), System.Drawing.Image)
        Me.btnRegularizar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRegularizar.Name = "btnRegularizar"
        Me.btnRegularizar.Size = New System.Drawing.Size(23, 22)
        Me.btnRegularizar.ToolTipText = "Regularizar Stock (24)"
        '
        'btnImprimir
        '
        Me.btnImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimir.ToolTipText = "Imprimir (F3)"
        '
        'btnIncrementar
        '
        Me.btnIncrementar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnIncrementar.Image = CType(resources.GetObject("btnIncrementar.Image"), System.Drawing.Image)
        Me.btnIncrementar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnIncrementar.Name = "btnIncrementar"
        Me.btnIncrementar.Size = New System.Drawing.Size(23, 22)
        Me.btnIncrementar.ToolTipText = "Incrementar o Decrementar Stock (F4)"
        '
        'btnEliminarTarifa
        '
        Me.btnEliminarTarifa.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEliminarTarifa.Image = CType(resources.GetObject("btnEliminarTarifa.Image"), System.Drawing.Image)
        Me.btnEliminarTarifa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminarTarifa.Name = "btnEliminarTarifa"
        Me.btnEliminarTarifa.Size = New System.Drawing.Size(23, 22)
        Me.btnEliminarTarifa.ToolTipText = "Eliminar entradas de stock"
        '
        'btnImprimirEtiq
        '
        Me.btnImprimirEtiq.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimirEtiq.Image = CType(resources.GetObject("btnImprimirEtiq.Image"), System.Drawing.Image)
        Me.btnImprimirEtiq.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimirEtiq.Name = "btnImprimirEtiq"
        Me.btnImprimirEtiq.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimirEtiq.Text = "Imprimir Etiq."
        Me.btnImprimirEtiq.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 25)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1119, 613)
        Me.TabControl1.TabIndex = 5
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TablaArticulos)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1111, 587)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Artículos"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TablaArticulos
        '
        Me.TablaArticulos.AllowUserToAddRows = False
        Me.TablaArticulos.AllowUserToDeleteRows = False
        Me.TablaArticulos.AllowUserToOrderColumns = True
        Me.TablaArticulos.AllowUserToResizeRows = False
        Me.TablaArticulos.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.TablaArticulos.ColumnHeadersHeight = 25
        Me.TablaArticulos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.TablaArticulos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNArticulo, Me.cReferenciaArticulo, Me.cNombreArticulo, Me.cColorArticulo, Me.cTallaArticulo, Me.cTemporadaArticulo, Me.cCompraVentaArticulo, Me.cStockArticulo, Me.cStockMinArticulo, Me.cNStockActArticulo, Me.cNStockMinArticulo, Me.cMedidaArticulo, Me.cNumEtiqArticulo})
        Me.TablaArticulos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaArticulos.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.TablaArticulos.Location = New System.Drawing.Point(3, 152)
        Me.TablaArticulos.Name = "TablaArticulos"
        Me.TablaArticulos.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaArticulos.RowsDefaultCellStyle = DataGridViewCellStyle25
        Me.TablaArticulos.Size = New System.Drawing.Size(1105, 432)
        Me.TablaArticulos.TabIndex = 1
        '
        'cNArticulo
        '
        Me.cNArticulo.FillWeight = 60.0!
        Me.cNArticulo.HeaderText = ">"
        Me.cNArticulo.Name = "cNArticulo"
        Me.cNArticulo.ReadOnly = True
        Me.cNArticulo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNArticulo.Width = 45
        '
        'cReferenciaArticulo
        '
        Me.cReferenciaArticulo.FillWeight = 60.0!
        Me.cReferenciaArticulo.HeaderText = "Ref"
        Me.cReferenciaArticulo.Name = "cReferenciaArticulo"
        Me.cReferenciaArticulo.ReadOnly = True
        Me.cReferenciaArticulo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cReferenciaArticulo.Width = 120
        '
        'cNombreArticulo
        '
        Me.cNombreArticulo.FillWeight = 60.0!
        Me.cNombreArticulo.HeaderText = "Artículo"
        Me.cNombreArticulo.Name = "cNombreArticulo"
        Me.cNombreArticulo.ReadOnly = True
        Me.cNombreArticulo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNombreArticulo.Width = 220
        '
        'cColorArticulo
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.cColorArticulo.DefaultCellStyle = DataGridViewCellStyle2
        Me.cColorArticulo.FillWeight = 60.0!
        Me.cColorArticulo.HeaderText = "Color"
        Me.cColorArticulo.Name = "cColorArticulo"
        Me.cColorArticulo.ReadOnly = True
        Me.cColorArticulo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cTallaArticulo
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cTallaArticulo.DefaultCellStyle = DataGridViewCellStyle11
        Me.cTallaArticulo.FillWeight = 60.0!
        Me.cTallaArticulo.HeaderText = "Talla"
        Me.cTallaArticulo.Name = "cTallaArticulo"
        Me.cTallaArticulo.ReadOnly = True
        Me.cTallaArticulo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cTallaArticulo.Width = 80
        '
        'cTemporadaArticulo
        '
        Me.cTemporadaArticulo.HeaderText = "Temporada"
        Me.cTemporadaArticulo.Name = "cTemporadaArticulo"
        Me.cTemporadaArticulo.ReadOnly = True
        Me.cTemporadaArticulo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cTemporadaArticulo.Visible = False
        Me.cTemporadaArticulo.Width = 80
        '
        'cCompraVentaArticulo
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.cCompraVentaArticulo.DefaultCellStyle = DataGridViewCellStyle14
        Me.cCompraVentaArticulo.FillWeight = 60.0!
        Me.cCompraVentaArticulo.HeaderText = "C/V"
        Me.cCompraVentaArticulo.Name = "cCompraVentaArticulo"
        Me.cCompraVentaArticulo.ReadOnly = True
        Me.cCompraVentaArticulo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCompraVentaArticulo.Visible = False
        Me.cCompraVentaArticulo.Width = 40
        '
        'cStockArticulo
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cStockArticulo.DefaultCellStyle = DataGridViewCellStyle17
        Me.cStockArticulo.FillWeight = 60.0!
        Me.cStockArticulo.HeaderText = "St. Act."
        Me.cStockArticulo.Name = "cStockArticulo"
        Me.cStockArticulo.ReadOnly = True
        Me.cStockArticulo.Width = 80
        '
        'cStockMinArticulo
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cStockMinArticulo.DefaultCellStyle = DataGridViewCellStyle18
        Me.cStockMinArticulo.FillWeight = 60.0!
        Me.cStockMinArticulo.HeaderText = "St. Min."
        Me.cStockMinArticulo.Name = "cStockMinArticulo"
        Me.cStockMinArticulo.ReadOnly = True
        Me.cStockMinArticulo.Width = 80
        '
        'cNStockActArticulo
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cNStockActArticulo.DefaultCellStyle = DataGridViewCellStyle19
        Me.cNStockActArticulo.FillWeight = 60.0!
        Me.cNStockActArticulo.HeaderText = "N.St.Act."
        Me.cNStockActArticulo.Name = "cNStockActArticulo"
        Me.cNStockActArticulo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNStockActArticulo.Width = 80
        '
        'cNStockMinArticulo
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cNStockMinArticulo.DefaultCellStyle = DataGridViewCellStyle20
        Me.cNStockMinArticulo.FillWeight = 60.0!
        Me.cNStockMinArticulo.HeaderText = "N.St.Min."
        Me.cNStockMinArticulo.Name = "cNStockMinArticulo"
        Me.cNStockMinArticulo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNStockMinArticulo.Width = 80
        '
        'cMedidaArticulo
        '
        Me.cMedidaArticulo.HeaderText = "Medida"
        Me.cMedidaArticulo.Name = "cMedidaArticulo"
        Me.cMedidaArticulo.ReadOnly = True
        Me.cMedidaArticulo.Width = 60
        '
        'cNumEtiqArticulo
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cNumEtiqArticulo.DefaultCellStyle = DataGridViewCellStyle21
        Me.cNumEtiqArticulo.HeaderText = "Nº Etiq."
        Me.cNumEtiqArticulo.Name = "cNumEtiqArticulo"
        Me.cNumEtiqArticulo.Width = 80
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ckArticulosSinStock)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.txtFamilia)
        Me.GroupBox1.Controls.Add(Me.chFamilia)
        Me.GroupBox1.Controls.Add(Me.btnFiltrar)
        Me.GroupBox1.Controls.Add(Me.btnBuscar)
        Me.GroupBox1.Controls.Add(Me.lbY)
        Me.GroupBox1.Controls.Add(Me.StockMax)
        Me.GroupBox1.Controls.Add(Me.stockMin)
        Me.GroupBox1.Controls.Add(Me.lbEntre)
        Me.GroupBox1.Controls.Add(Me.chStock)
        Me.GroupBox1.Controls.Add(Me.txtArticulo)
        Me.GroupBox1.Controls.Add(Me.chNombre)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(3, 49)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1105, 103)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filtrar"
        '
        'ckArticulosSinStock
        '
        Me.ckArticulosSinStock.AutoSize = True
        Me.ckArticulosSinStock.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckArticulosSinStock.Location = New System.Drawing.Point(444, 47)
        Me.ckArticulosSinStock.Name = "ckArticulosSinStock"
        Me.ckArticulosSinStock.Size = New System.Drawing.Size(180, 17)
        Me.ckArticulosSinStock.TabIndex = 172
        Me.ckArticulosSinStock.Text = "Mostrar Articulos Sin Stock"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(665, 70)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(27, 21)
        Me.Button1.TabIndex = 171
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'txtFamilia
        '
        Me.txtFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFamilia.Location = New System.Drawing.Point(167, 70)
        Me.txtFamilia.MaxLength = 150
        Me.txtFamilia.Name = "txtFamilia"
        Me.txtFamilia.Size = New System.Drawing.Size(492, 21)
        Me.txtFamilia.TabIndex = 170
        Me.txtFamilia.Visible = False
        '
        'chFamilia
        '
        Me.chFamilia.AutoSize = True
        Me.chFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFamilia.Location = New System.Drawing.Point(19, 73)
        Me.chFamilia.Name = "chFamilia"
        Me.chFamilia.Size = New System.Drawing.Size(66, 17)
        Me.chFamilia.TabIndex = 169
        Me.chFamilia.Text = "Familia"
        '
        'btnFiltrar
        '
        Me.btnFiltrar.BackColor = System.Drawing.Color.White
        Me.btnFiltrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Image = CType(resources.GetObject("btnFiltrar.Image"), System.Drawing.Image)
        Me.btnFiltrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrar.Location = New System.Drawing.Point(734, 64)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(75, 27)
        Me.btnFiltrar.TabIndex = 168
        Me.btnFiltrar.TabStop = False
        Me.btnFiltrar.Text = "Filtrar"
        Me.btnFiltrar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFiltrar.UseVisualStyleBackColor = False
        '
        'btnBuscar
        '
        Me.btnBuscar.BackColor = System.Drawing.Color.White
        Me.btnBuscar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.Location = New System.Drawing.Point(782, 19)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscar.TabIndex = 167
        Me.btnBuscar.UseVisualStyleBackColor = False
        Me.btnBuscar.Visible = False
        '
        'lbY
        '
        Me.lbY.AutoSize = True
        Me.lbY.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbY.Location = New System.Drawing.Point(278, 49)
        Me.lbY.Name = "lbY"
        Me.lbY.Size = New System.Drawing.Size(14, 13)
        Me.lbY.TabIndex = 166
        Me.lbY.Text = "y"
        Me.lbY.Visible = False
        '
        'StockMax
        '
        Me.StockMax.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StockMax.Location = New System.Drawing.Point(298, 45)
        Me.StockMax.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.StockMax.Name = "StockMax"
        Me.StockMax.Size = New System.Drawing.Size(65, 21)
        Me.StockMax.TabIndex = 4
        Me.StockMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.StockMax.Value = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.StockMax.Visible = False
        '
        'stockMin
        '
        Me.stockMin.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stockMin.Location = New System.Drawing.Point(207, 45)
        Me.stockMin.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.stockMin.Name = "stockMin"
        Me.stockMin.Size = New System.Drawing.Size(65, 21)
        Me.stockMin.TabIndex = 3
        Me.stockMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.stockMin.Visible = False
        '
        'lbEntre
        '
        Me.lbEntre.AutoSize = True
        Me.lbEntre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEntre.Location = New System.Drawing.Point(164, 47)
        Me.lbEntre.Name = "lbEntre"
        Me.lbEntre.Size = New System.Drawing.Size(37, 13)
        Me.lbEntre.TabIndex = 163
        Me.lbEntre.Text = "Entre"
        Me.lbEntre.Visible = False
        '
        'chStock
        '
        Me.chStock.AutoSize = True
        Me.chStock.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chStock.Location = New System.Drawing.Point(19, 47)
        Me.chStock.Name = "chStock"
        Me.chStock.Size = New System.Drawing.Size(96, 17)
        Me.chStock.TabIndex = 2
        Me.chStock.Text = "Stock actual"
        '
        'txtArticulo
        '
        Me.txtArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArticulo.Location = New System.Drawing.Point(167, 19)
        Me.txtArticulo.MaxLength = 150
        Me.txtArticulo.Name = "txtArticulo"
        Me.txtArticulo.Size = New System.Drawing.Size(609, 21)
        Me.txtArticulo.TabIndex = 1
        Me.txtArticulo.Visible = False
        '
        'chNombre
        '
        Me.chNombre.AutoSize = True
        Me.chNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chNombre.Location = New System.Drawing.Point(19, 22)
        Me.chNombre.Name = "chNombre"
        Me.chNombre.Size = New System.Drawing.Size(138, 17)
        Me.chNombre.TabIndex = 0
        Me.chNombre.Text = "Nombre del artículo"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.cbUbicacion)
        Me.GroupBox3.Controls.Add(Me.lbFecha)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1105, 46)
        Me.GroupBox3.TabIndex = 162
        Me.GroupBox3.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 167
        Me.Label4.Text = "Ubicación :"
        '
        'cbUbicacion
        '
        Me.cbUbicacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUbicacion.FormattingEnabled = True
        Me.cbUbicacion.Location = New System.Drawing.Point(92, 13)
        Me.cbUbicacion.Name = "cbUbicacion"
        Me.cbUbicacion.Size = New System.Drawing.Size(271, 21)
        Me.cbUbicacion.TabIndex = 166
        '
        'lbFecha
        '
        Me.lbFecha.BackColor = System.Drawing.SystemColors.Info
        Me.lbFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFecha.Location = New System.Drawing.Point(823, 13)
        Me.lbFecha.Name = "lbFecha"
        Me.lbFecha.Size = New System.Drawing.Size(94, 21)
        Me.lbFecha.TabIndex = 161
        Me.lbFecha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(609, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(208, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Fecha de la Última Regularización :"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TablaMaterias)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1028, 521)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Materias Primas"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TablaMaterias
        '
        Me.TablaMaterias.AllowUserToAddRows = False
        Me.TablaMaterias.AllowUserToDeleteRows = False
        Me.TablaMaterias.AllowUserToResizeRows = False
        Me.TablaMaterias.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.TablaMaterias.ColumnHeadersHeight = 31
        Me.TablaMaterias.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.TablaMaterias.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNMatPrima, Me.cMedidaMatPrima, Me.cNombreMatPrima, Me.cColorMatPrima, Me.cStockMatPrima, Me.cStockMinMatPrima, Me.cNStockMatPrima, Me.cNStockMinMatPrima, Me.cPrecioMatPrima, Me.cNPrecioMatPrima, Me.cPendEntMatPrima})
        Me.TablaMaterias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaMaterias.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.TablaMaterias.Location = New System.Drawing.Point(3, 149)
        Me.TablaMaterias.Name = "TablaMaterias"
        Me.TablaMaterias.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.TablaMaterias.Size = New System.Drawing.Size(1022, 369)
        Me.TablaMaterias.TabIndex = 1
        '
        'cNMatPrima
        '
        Me.cNMatPrima.FillWeight = 60.0!
        Me.cNMatPrima.HeaderText = ">"
        Me.cNMatPrima.Name = "cNMatPrima"
        Me.cNMatPrima.ReadOnly = True
        Me.cNMatPrima.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.cNMatPrima.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNMatPrima.Width = 60
        '
        'cMedidaMatPrima
        '
        Me.cMedidaMatPrima.FillWeight = 60.0!
        Me.cMedidaMatPrima.HeaderText = "Ud."
        Me.cMedidaMatPrima.Name = "cMedidaMatPrima"
        Me.cMedidaMatPrima.ReadOnly = True
        Me.cMedidaMatPrima.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cMedidaMatPrima.Width = 35
        '
        'cNombreMatPrima
        '
        Me.cNombreMatPrima.FillWeight = 60.0!
        Me.cNombreMatPrima.HeaderText = "Materia Prima"
        Me.cNombreMatPrima.Name = "cNombreMatPrima"
        Me.cNombreMatPrima.ReadOnly = True
        Me.cNombreMatPrima.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNombreMatPrima.Width = 280
        '
        'cColorMatPrima
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.cColorMatPrima.DefaultCellStyle = DataGridViewCellStyle1
        Me.cColorMatPrima.FillWeight = 60.0!
        Me.cColorMatPrima.HeaderText = "Color"
        Me.cColorMatPrima.Name = "cColorMatPrima"
        Me.cColorMatPrima.ReadOnly = True
        Me.cColorMatPrima.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cColorMatPrima.Visible = False
        Me.cColorMatPrima.Width = 110
        '
        'cStockMatPrima
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cStockMatPrima.DefaultCellStyle = DataGridViewCellStyle16
        Me.cStockMatPrima.FillWeight = 60.0!
        Me.cStockMatPrima.HeaderText = "Stock Act."
        Me.cStockMatPrima.Name = "cStockMatPrima"
        Me.cStockMatPrima.ReadOnly = True
        Me.cStockMatPrima.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cStockMatPrima.Width = 75
        '
        'cStockMinMatPrima
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cStockMinMatPrima.DefaultCellStyle = DataGridViewCellStyle22
        Me.cStockMinMatPrima.FillWeight = 60.0!
        Me.cStockMinMatPrima.HeaderText = "Stock Min."
        Me.cStockMinMatPrima.Name = "cStockMinMatPrima"
        Me.cStockMinMatPrima.ReadOnly = True
        Me.cStockMinMatPrima.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cStockMinMatPrima.Width = 75
        '
        'cNStockMatPrima
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cNStockMatPrima.DefaultCellStyle = DataGridViewCellStyle23
        Me.cNStockMatPrima.FillWeight = 60.0!
        Me.cNStockMatPrima.HeaderText = "Nuevo Stock Act."
        Me.cNStockMatPrima.Name = "cNStockMatPrima"
        Me.cNStockMatPrima.Width = 80
        '
        'cNStockMinMatPrima
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cNStockMinMatPrima.DefaultCellStyle = DataGridViewCellStyle24
        Me.cNStockMinMatPrima.FillWeight = 60.0!
        Me.cNStockMinMatPrima.HeaderText = "Nuevo Stock Min."
        Me.cNStockMinMatPrima.Name = "cNStockMinMatPrima"
        Me.cNStockMinMatPrima.Width = 80
        '
        'cPrecioMatPrima
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecioMatPrima.DefaultCellStyle = DataGridViewCellStyle3
        Me.cPrecioMatPrima.HeaderText = "Precio"
        Me.cPrecioMatPrima.Name = "cPrecioMatPrima"
        Me.cPrecioMatPrima.ReadOnly = True
        Me.cPrecioMatPrima.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cPrecioMatPrima.Width = 80
        '
        'cNPrecioMatPrima
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cNPrecioMatPrima.DefaultCellStyle = DataGridViewCellStyle4
        Me.cNPrecioMatPrima.HeaderText = "Nuevo Precio"
        Me.cNPrecioMatPrima.Name = "cNPrecioMatPrima"
        Me.cNPrecioMatPrima.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNPrecioMatPrima.Width = 80
        '
        'cPendEntMatPrima
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPendEntMatPrima.DefaultCellStyle = DataGridViewCellStyle5
        Me.cPendEntMatPrima.HeaderText = "Pend. Ent."
        Me.cPendEntMatPrima.Name = "cPendEntMatPrima"
        Me.cPendEntMatPrima.ReadOnly = True
        Me.cPendEntMatPrima.Width = 80
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ckMateriasPrimasSinStock)
        Me.GroupBox2.Controls.Add(Me.btnFiltrarM)
        Me.GroupBox2.Controls.Add(Me.btnBuscarM)
        Me.GroupBox2.Controls.Add(Me.lbYM)
        Me.GroupBox2.Controls.Add(Me.StockMaxM)
        Me.GroupBox2.Controls.Add(Me.StockMinM)
        Me.GroupBox2.Controls.Add(Me.lbEntreM)
        Me.GroupBox2.Controls.Add(Me.chStockM)
        Me.GroupBox2.Controls.Add(Me.txtNombreM)
        Me.GroupBox2.Controls.Add(Me.chNombreM)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(3, 47)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1022, 102)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filtrar"
        '
        'ckMateriasPrimasSinStock
        '
        Me.ckMateriasPrimasSinStock.AutoSize = True
        Me.ckMateriasPrimasSinStock.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckMateriasPrimasSinStock.Location = New System.Drawing.Point(423, 46)
        Me.ckMateriasPrimasSinStock.Name = "ckMateriasPrimasSinStock"
        Me.ckMateriasPrimasSinStock.Size = New System.Drawing.Size(180, 17)
        Me.ckMateriasPrimasSinStock.TabIndex = 176
        Me.ckMateriasPrimasSinStock.Text = "Mostrar Articulos Sin Stock"
        '
        'btnFiltrarM
        '
        Me.btnFiltrarM.BackColor = System.Drawing.Color.White
        Me.btnFiltrarM.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrarM.Image = CType(resources.GetObject("btnFiltrarM.Image"), System.Drawing.Image)
        Me.btnFiltrarM.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrarM.Location = New System.Drawing.Point(786, 49)
        Me.btnFiltrarM.Name = "btnFiltrarM"
        Me.btnFiltrarM.Size = New System.Drawing.Size(75, 27)
        Me.btnFiltrarM.TabIndex = 175
        Me.btnFiltrarM.TabStop = False
        Me.btnFiltrarM.Text = "Filtrar"
        Me.btnFiltrarM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFiltrarM.UseVisualStyleBackColor = False
        '
        'btnBuscarM
        '
        Me.btnBuscarM.BackColor = System.Drawing.Color.White
        Me.btnBuscarM.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarM.Image = CType(resources.GetObject("btnBuscarM.Image"), System.Drawing.Image)
        Me.btnBuscarM.Location = New System.Drawing.Point(834, 19)
        Me.btnBuscarM.Name = "btnBuscarM"
        Me.btnBuscarM.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarM.TabIndex = 174
        Me.btnBuscarM.UseVisualStyleBackColor = False
        Me.btnBuscarM.Visible = False
        '
        'lbYM
        '
        Me.lbYM.AutoSize = True
        Me.lbYM.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbYM.Location = New System.Drawing.Point(278, 49)
        Me.lbYM.Name = "lbYM"
        Me.lbYM.Size = New System.Drawing.Size(14, 13)
        Me.lbYM.TabIndex = 173
        Me.lbYM.Text = "y"
        Me.lbYM.Visible = False
        '
        'StockMaxM
        '
        Me.StockMaxM.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StockMaxM.Location = New System.Drawing.Point(298, 45)
        Me.StockMaxM.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.StockMaxM.Name = "StockMaxM"
        Me.StockMaxM.Size = New System.Drawing.Size(65, 21)
        Me.StockMaxM.TabIndex = 4
        Me.StockMaxM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.StockMaxM.Value = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.StockMaxM.Visible = False
        '
        'StockMinM
        '
        Me.StockMinM.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StockMinM.Location = New System.Drawing.Point(207, 45)
        Me.StockMinM.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.StockMinM.Name = "StockMinM"
        Me.StockMinM.Size = New System.Drawing.Size(65, 21)
        Me.StockMinM.TabIndex = 3
        Me.StockMinM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.StockMinM.Visible = False
        '
        'lbEntreM
        '
        Me.lbEntreM.AutoSize = True
        Me.lbEntreM.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEntreM.Location = New System.Drawing.Point(164, 47)
        Me.lbEntreM.Name = "lbEntreM"
        Me.lbEntreM.Size = New System.Drawing.Size(37, 13)
        Me.lbEntreM.TabIndex = 170
        Me.lbEntreM.Text = "Entre"
        Me.lbEntreM.Visible = False
        '
        'chStockM
        '
        Me.chStockM.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chStockM.Location = New System.Drawing.Point(19, 47)
        Me.chStockM.Name = "chStockM"
        Me.chStockM.Size = New System.Drawing.Size(98, 15)
        Me.chStockM.TabIndex = 2
        Me.chStockM.Text = "Stock actual"
        '
        'txtNombreM
        '
        Me.txtNombreM.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombreM.Location = New System.Drawing.Point(219, 19)
        Me.txtNombreM.MaxLength = 150
        Me.txtNombreM.Name = "txtNombreM"
        Me.txtNombreM.Size = New System.Drawing.Size(609, 21)
        Me.txtNombreM.TabIndex = 1
        Me.txtNombreM.Visible = False
        '
        'chNombreM
        '
        Me.chNombreM.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chNombreM.Location = New System.Drawing.Point(19, 22)
        Me.chNombreM.Name = "chNombreM"
        Me.chNombreM.Size = New System.Drawing.Size(194, 19)
        Me.chNombreM.TabIndex = 0
        Me.chNombreM.Text = "Nombre de la materia prima"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.cbUbicacionM)
        Me.GroupBox4.Controls.Add(Me.lbFechaM)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1022, 44)
        Me.GroupBox4.TabIndex = 164
        Me.GroupBox4.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 165
        Me.Label2.Text = "Ubicación :"
        '
        'cbUbicacionM
        '
        Me.cbUbicacionM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUbicacionM.FormattingEnabled = True
        Me.cbUbicacionM.Location = New System.Drawing.Point(92, 14)
        Me.cbUbicacionM.Name = "cbUbicacionM"
        Me.cbUbicacionM.Size = New System.Drawing.Size(271, 21)
        Me.cbUbicacionM.TabIndex = 164
        '
        'lbFechaM
        '
        Me.lbFechaM.BackColor = System.Drawing.SystemColors.Info
        Me.lbFechaM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFechaM.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFechaM.Location = New System.Drawing.Point(809, 14)
        Me.lbFechaM.Name = "lbFechaM"
        Me.lbFechaM.Size = New System.Drawing.Size(94, 21)
        Me.lbFechaM.TabIndex = 163
        Me.lbFechaM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(595, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(208, 13)
        Me.Label3.TabIndex = 162
        Me.Label3.Text = "Fecha de la Última Regularización :"
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn4.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 60
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn5.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 60
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn11.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn11.HeaderText = "Nuevo Stock Min."
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Width = 80
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn12.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn12.HeaderText = ">"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Width = 60
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn13.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn13.HeaderText = "Materia Prima"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Width = 350
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn14.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn14.HeaderText = "Ud."
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Width = 60
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn15.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn15.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn15.Width = 110
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn16.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn16.HeaderText = "Stock Act."
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Width = 75
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn17.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn17.HeaderText = "Stock Min."
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 75
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn18.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn18.HeaderText = "Nuevo Stock Act."
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 80
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn19.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn19.HeaderText = "Nuevo Stock Min."
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Visible = False
        Me.DataGridViewTextBoxColumn19.Width = 80
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn20.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn20.HeaderText = "Precio"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 80
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn21.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn21.HeaderText = "Nuevo Precio"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 80
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn22.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn22.HeaderText = "Precio"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn22.Width = 80
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn23.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn23.HeaderText = "Nuevo Precio"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn23.Width = 80
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn24.HeaderText = "Pend. Ent."
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn24.Width = 80
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn25.HeaderText = "Nuevo Precio"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn25.Width = 80
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn26.HeaderText = "Pend. Ent."
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Width = 80
        '
        'frmStock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1119, 638)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Barra)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmStock"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Control de Stock"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Barra.ResumeLayout(False)
        Me.Barra.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.TablaArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.StockMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stockMin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.TablaMaterias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.StockMaxM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StockMinM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
