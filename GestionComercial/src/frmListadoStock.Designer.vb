Partial Class frmListadoStock
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListadoStock))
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
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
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
        Me.PanelAlmacenesUbicacion = New System.Windows.Forms.Panel
        Me.btnBuscarAlmacenes = New System.Windows.Forms.Button
        Me.lbAlmacenes = New System.Windows.Forms.Label
        Me.ckUbicacion = New System.Windows.Forms.CheckBox
        Me.PanelUbicacion = New System.Windows.Forms.Panel
        Me.cbAltura = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.cbPasillo = New System.Windows.Forms.ComboBox
        Me.cbHilera = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.btnVerReservas = New System.Windows.Forms.Button
        Me.ckArticulosStock = New System.Windows.Forms.CheckBox
        Me.ckAlmacen = New System.Windows.Forms.CheckBox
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
        Me.PanelFecha = New System.Windows.Forms.Panel
        Me.dtCreacionDesde = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtCreacionHasta = New System.Windows.Forms.DateTimePicker
        Me.ckFechaCreacion = New System.Windows.Forms.CheckBox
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
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnImprimir = New System.Windows.Forms.ToolStripSplitButton
        Me.ValoradoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NoValoradoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TablaArticulos = New System.Windows.Forms.DataGridView
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lbTotalStPrep = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbTotalStockT = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbTotalStDisp = New System.Windows.Forms.Label
        Me.lbTotalStReserv = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TablaArticulosFecha = New System.Windows.Forms.DataGridView
        Me.cNArticuloFecha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cReferenciaArticuloFecha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNombreArticuloFecha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cColorArticulofecha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTallaArticulofecha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cStTotalFecha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecioCoste = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCosteTotal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lbCoste = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lbTotalStockFecha = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.pStockAFecha = New System.Windows.Forms.Panel
        Me.dtStockFechaDesde = New System.Windows.Forms.DateTimePicker
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.dtStockFechaHasta = New System.Windows.Forms.DateTimePicker
        Me.ckStockEntreFechas = New System.Windows.Forms.CheckBox
        Me.pFamiliaFecha = New System.Windows.Forms.Panel
        Me.ckSubFamiliaFecha = New System.Windows.Forms.CheckBox
        Me.lbRefFamiliaFecha = New System.Windows.Forms.Label
        Me.lbFamiliaFecha = New System.Windows.Forms.Label
        Me.btnBuscarFamiliaFecha = New System.Windows.Forms.Button
        Me.pSubFamiliaFecha = New System.Windows.Forms.Panel
        Me.lbRefSubfamiliaFecha = New System.Windows.Forms.Label
        Me.lbSubfamiliaFecha = New System.Windows.Forms.Label
        Me.btnBuscarSubfamiliaFecha = New System.Windows.Forms.Button
        Me.pUbicacionFecha = New System.Windows.Forms.Panel
        Me.btnBuscarAlmacenesFechas = New System.Windows.Forms.Button
        Me.lbAlmacenesFechas = New System.Windows.Forms.Label
        Me.ckUbicacionFechas = New System.Windows.Forms.CheckBox
        Me.PanelUbicacionFechas = New System.Windows.Forms.Panel
        Me.cbAlturaFecha = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.cbPasilloFecha = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cbHileraFecha = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.ckArticulosStockFecha = New System.Windows.Forms.CheckBox
        Me.ckAlmacenFecha = New System.Windows.Forms.CheckBox
        Me.ckTemporadaFecha = New System.Windows.Forms.CheckBox
        Me.ckCalidadFecha = New System.Windows.Forms.CheckBox
        Me.ckMarcaFecha = New System.Windows.Forms.CheckBox
        Me.ckFamiliaFecha = New System.Windows.Forms.CheckBox
        Me.ckCategoriaFecha = New System.Windows.Forms.CheckBox
        Me.pCategoriaFecha = New System.Windows.Forms.Panel
        Me.lbRefCategoriaFecha = New System.Windows.Forms.Label
        Me.lbCategoriaFecha = New System.Windows.Forms.Label
        Me.btnBuscarCategoriaFecha = New System.Windows.Forms.Button
        Me.pArticuloFecha = New System.Windows.Forms.Panel
        Me.btnBuscarArticuloFecha = New System.Windows.Forms.Button
        Me.txtRefArticuloFecha = New System.Windows.Forms.TextBox
        Me.lbNomArticuloFecha = New System.Windows.Forms.Label
        Me.ckArticuloFecha = New System.Windows.Forms.CheckBox
        Me.pFechaCreacionFecha = New System.Windows.Forms.Panel
        Me.dtCreacionDesdeFecha = New System.Windows.Forms.DateTimePicker
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.dtCreacionHastaFecha = New System.Windows.Forms.DateTimePicker
        Me.ckFechaCreacionFecha = New System.Windows.Forms.CheckBox
        Me.btnGenerarListaFecha = New System.Windows.Forms.Button
        Me.pMarcaFecha = New System.Windows.Forms.Panel
        Me.lbRefMarcaFecha = New System.Windows.Forms.Label
        Me.btnBuscarMarcaFecha = New System.Windows.Forms.Button
        Me.lbMarcaFecha = New System.Windows.Forms.Label
        Me.pCalidadFecha = New System.Windows.Forms.Panel
        Me.lbRefCalidadFecha = New System.Windows.Forms.Label
        Me.btnBuscarCalidadFecha = New System.Windows.Forms.Button
        Me.lbCalidadFecha = New System.Windows.Forms.Label
        Me.pTemporadaFecha = New System.Windows.Forms.Panel
        Me.lbRefTemporadaFecha = New System.Windows.Forms.Label
        Me.btnBuscarTemporadaFecha = New System.Windows.Forms.Button
        Me.lbTemporadaFecha = New System.Windows.Forms.Label
        Me.cmMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.VerDetalleDeEntradasYSalidasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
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
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ckMinimos = New System.Windows.Forms.CheckBox
        Me.cNArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cReferenciaArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNombreArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cColorArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTallaArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cStPrep = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cStReserv = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cStDisp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cMinimo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cStTotal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1.SuspendLayout()
        Me.PanelFamilia.SuspendLayout()
        Me.PanelSubfamilia.SuspendLayout()
        Me.PanelAlmacenesUbicacion.SuspendLayout()
        Me.PanelUbicacion.SuspendLayout()
        Me.PanelCategoria.SuspendLayout()
        Me.PanelArticulo.SuspendLayout()
        Me.PanelFecha.SuspendLayout()
        Me.PanelMarca.SuspendLayout()
        Me.PanelCalidad.SuspendLayout()
        Me.PanelTemporada.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.TablaArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.TablaArticulosFecha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.pStockAFecha.SuspendLayout()
        Me.pFamiliaFecha.SuspendLayout()
        Me.pSubFamiliaFecha.SuspendLayout()
        Me.pUbicacionFecha.SuspendLayout()
        Me.PanelUbicacionFechas.SuspendLayout()
        Me.pCategoriaFecha.SuspendLayout()
        Me.pArticuloFecha.SuspendLayout()
        Me.pFechaCreacionFecha.SuspendLayout()
        Me.pMarcaFecha.SuspendLayout()
        Me.pCalidadFecha.SuspendLayout()
        Me.pTemporadaFecha.SuspendLayout()
        Me.cmMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ckMinimos)
        Me.GroupBox1.Controls.Add(Me.PanelFamilia)
        Me.GroupBox1.Controls.Add(Me.PanelAlmacenesUbicacion)
        Me.GroupBox1.Controls.Add(Me.btnVerReservas)
        Me.GroupBox1.Controls.Add(Me.ckArticulosStock)
        Me.GroupBox1.Controls.Add(Me.ckAlmacen)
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
        Me.GroupBox1.Controls.Add(Me.PanelCalidad)
        Me.GroupBox1.Controls.Add(Me.PanelTemporada)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1191, 282)
        Me.GroupBox1.TabIndex = 0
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
        Me.PanelFamilia.Location = New System.Drawing.Point(95, 41)
        Me.PanelFamilia.Name = "PanelFamilia"
        Me.PanelFamilia.Size = New System.Drawing.Size(775, 48)
        Me.PanelFamilia.TabIndex = 311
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
        Me.lbRefFamilia.Size = New System.Drawing.Size(119, 21)
        Me.lbRefFamilia.TabIndex = 274
        Me.lbRefFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbFamilia
        '
        Me.lbFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFamilia.Location = New System.Drawing.Point(171, 0)
        Me.lbFamilia.Name = "lbFamilia"
        Me.lbFamilia.Size = New System.Drawing.Size(555, 21)
        Me.lbFamilia.TabIndex = 273
        Me.lbFamilia.Text = "<NINGUNA>"
        Me.lbFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarFamilia
        '
        Me.btnBuscarFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarFamilia.Image = CType(resources.GetObject("btnBuscarFamilia.Image"), System.Drawing.Image)
        Me.btnBuscarFamilia.Location = New System.Drawing.Point(732, -1)
        Me.btnBuscarFamilia.Name = "btnBuscarFamilia"
        Me.btnBuscarFamilia.Size = New System.Drawing.Size(25, 25)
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
        Me.PanelSubfamilia.Size = New System.Drawing.Size(683, 23)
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
        Me.lbSubfamilia.Size = New System.Drawing.Size(510, 21)
        Me.lbSubfamilia.TabIndex = 294
        Me.lbSubfamilia.Text = "<NINGUNA>"
        Me.lbSubfamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarSubfamilia
        '
        Me.btnBuscarSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarSubfamilia.Image = CType(resources.GetObject("btnBuscarSubfamilia.Image"), System.Drawing.Image)
        Me.btnBuscarSubfamilia.Location = New System.Drawing.Point(640, -1)
        Me.btnBuscarSubfamilia.Name = "btnBuscarSubfamilia"
        Me.btnBuscarSubfamilia.Size = New System.Drawing.Size(25, 25)
        Me.btnBuscarSubfamilia.TabIndex = 293
        Me.btnBuscarSubfamilia.TabStop = False
        '
        'PanelAlmacenesUbicacion
        '
        Me.PanelAlmacenesUbicacion.Controls.Add(Me.btnBuscarAlmacenes)
        Me.PanelAlmacenesUbicacion.Controls.Add(Me.lbAlmacenes)
        Me.PanelAlmacenesUbicacion.Controls.Add(Me.ckUbicacion)
        Me.PanelAlmacenesUbicacion.Controls.Add(Me.PanelUbicacion)
        Me.PanelAlmacenesUbicacion.Location = New System.Drawing.Point(140, 170)
        Me.PanelAlmacenesUbicacion.Name = "PanelAlmacenesUbicacion"
        Me.PanelAlmacenesUbicacion.Size = New System.Drawing.Size(840, 27)
        Me.PanelAlmacenesUbicacion.TabIndex = 6
        Me.PanelAlmacenesUbicacion.Visible = False
        '
        'btnBuscarAlmacenes
        '
        Me.btnBuscarAlmacenes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarAlmacenes.Image = CType(resources.GetObject("btnBuscarAlmacenes.Image"), System.Drawing.Image)
        Me.btnBuscarAlmacenes.Location = New System.Drawing.Point(333, 0)
        Me.btnBuscarAlmacenes.Name = "btnBuscarAlmacenes"
        Me.btnBuscarAlmacenes.Size = New System.Drawing.Size(25, 25)
        Me.btnBuscarAlmacenes.TabIndex = 301
        Me.btnBuscarAlmacenes.TabStop = False
        '
        'lbAlmacenes
        '
        Me.lbAlmacenes.BackColor = System.Drawing.SystemColors.Info
        Me.lbAlmacenes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbAlmacenes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAlmacenes.Location = New System.Drawing.Point(0, 2)
        Me.lbAlmacenes.Name = "lbAlmacenes"
        Me.lbAlmacenes.Size = New System.Drawing.Size(327, 21)
        Me.lbAlmacenes.TabIndex = 302
        Me.lbAlmacenes.Text = "<NINGUNO>"
        Me.lbAlmacenes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ckUbicacion
        '
        Me.ckUbicacion.AutoSize = True
        Me.ckUbicacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckUbicacion.Location = New System.Drawing.Point(372, 5)
        Me.ckUbicacion.Name = "ckUbicacion"
        Me.ckUbicacion.Size = New System.Drawing.Size(80, 17)
        Me.ckUbicacion.TabIndex = 300
        Me.ckUbicacion.Text = "Ubicación"
        Me.ckUbicacion.Visible = False
        '
        'PanelUbicacion
        '
        Me.PanelUbicacion.Controls.Add(Me.cbAltura)
        Me.PanelUbicacion.Controls.Add(Me.Label5)
        Me.PanelUbicacion.Controls.Add(Me.Label9)
        Me.PanelUbicacion.Controls.Add(Me.cbPasillo)
        Me.PanelUbicacion.Controls.Add(Me.cbHilera)
        Me.PanelUbicacion.Controls.Add(Me.Label7)
        Me.PanelUbicacion.Location = New System.Drawing.Point(454, 2)
        Me.PanelUbicacion.Name = "PanelUbicacion"
        Me.PanelUbicacion.Size = New System.Drawing.Size(369, 24)
        Me.PanelUbicacion.TabIndex = 299
        Me.PanelUbicacion.Visible = False
        '
        'cbAltura
        '
        Me.cbAltura.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAltura.FormattingEnabled = True
        Me.cbAltura.Location = New System.Drawing.Point(298, 1)
        Me.cbAltura.Name = "cbAltura"
        Me.cbAltura.Size = New System.Drawing.Size(65, 21)
        Me.cbAltura.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 13)
        Me.Label5.TabIndex = 294
        Me.Label5.Text = "Pasillo:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(250, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(46, 13)
        Me.Label9.TabIndex = 298
        Me.Label9.Text = "Altura:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbPasillo
        '
        Me.cbPasillo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPasillo.FormattingEnabled = True
        Me.cbPasillo.Location = New System.Drawing.Point(56, 1)
        Me.cbPasillo.Name = "cbPasillo"
        Me.cbPasillo.Size = New System.Drawing.Size(65, 21)
        Me.cbPasillo.TabIndex = 1
        '
        'cbHilera
        '
        Me.cbHilera.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbHilera.FormattingEnabled = True
        Me.cbHilera.Location = New System.Drawing.Point(176, 1)
        Me.cbHilera.Name = "cbHilera"
        Me.cbHilera.Size = New System.Drawing.Size(65, 21)
        Me.cbHilera.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(129, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 13)
        Me.Label7.TabIndex = 296
        Me.Label7.Text = "Hilera:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnVerReservas
        '
        Me.btnVerReservas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerReservas.Image = CType(resources.GetObject("btnVerReservas.Image"), System.Drawing.Image)
        Me.btnVerReservas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerReservas.Location = New System.Drawing.Point(539, 244)
        Me.btnVerReservas.Name = "btnVerReservas"
        Me.btnVerReservas.Size = New System.Drawing.Size(145, 29)
        Me.btnVerReservas.TabIndex = 293
        Me.btnVerReservas.TabStop = False
        Me.btnVerReservas.Text = "Ver Reservas"
        Me.btnVerReservas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckArticulosStock
        '
        Me.ckArticulosStock.AutoSize = True
        Me.ckArticulosStock.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckArticulosStock.Location = New System.Drawing.Point(8, 256)
        Me.ckArticulosStock.Name = "ckArticulosStock"
        Me.ckArticulosStock.Size = New System.Drawing.Size(214, 17)
        Me.ckArticulosStock.TabIndex = 9
        Me.ckArticulosStock.Text = "Mostrar Sólo Articulos Con Stock"
        '
        'ckAlmacen
        '
        Me.ckAlmacen.AutoSize = True
        Me.ckAlmacen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckAlmacen.Location = New System.Drawing.Point(8, 175)
        Me.ckAlmacen.Name = "ckAlmacen"
        Me.ckAlmacen.Size = New System.Drawing.Size(88, 17)
        Me.ckAlmacen.TabIndex = 5
        Me.ckAlmacen.Text = "Almacenes"
        '
        'ckTemporada
        '
        Me.ckTemporada.AutoSize = True
        Me.ckTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckTemporada.Location = New System.Drawing.Point(8, 148)
        Me.ckTemporada.Name = "ckTemporada"
        Me.ckTemporada.Size = New System.Drawing.Size(91, 17)
        Me.ckTemporada.TabIndex = 4
        Me.ckTemporada.Text = "Temporada"
        '
        'ckCalidad
        '
        Me.ckCalidad.AutoSize = True
        Me.ckCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckCalidad.Location = New System.Drawing.Point(8, 123)
        Me.ckCalidad.Name = "ckCalidad"
        Me.ckCalidad.Size = New System.Drawing.Size(69, 17)
        Me.ckCalidad.TabIndex = 3
        Me.ckCalidad.Text = "Calidad"
        '
        'ckMarca
        '
        Me.ckMarca.AutoSize = True
        Me.ckMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckMarca.Location = New System.Drawing.Point(8, 97)
        Me.ckMarca.Name = "ckMarca"
        Me.ckMarca.Size = New System.Drawing.Size(60, 17)
        Me.ckMarca.TabIndex = 2
        Me.ckMarca.Text = "Marca"
        '
        'ckFamilia
        '
        Me.ckFamilia.AutoSize = True
        Me.ckFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckFamilia.Location = New System.Drawing.Point(8, 45)
        Me.ckFamilia.Name = "ckFamilia"
        Me.ckFamilia.Size = New System.Drawing.Size(66, 17)
        Me.ckFamilia.TabIndex = 1
        Me.ckFamilia.Text = "Familia"
        '
        'ckCategoria
        '
        Me.ckCategoria.AutoSize = True
        Me.ckCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckCategoria.Location = New System.Drawing.Point(8, 20)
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
        Me.PanelCategoria.Location = New System.Drawing.Point(140, 15)
        Me.PanelCategoria.Name = "PanelCategoria"
        Me.PanelCategoria.Size = New System.Drawing.Size(730, 23)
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
        Me.lbRefCategoria.Size = New System.Drawing.Size(119, 21)
        Me.lbRefCategoria.TabIndex = 283
        Me.lbRefCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCategoria
        '
        Me.lbCategoria.BackColor = System.Drawing.SystemColors.Info
        Me.lbCategoria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCategoria.Location = New System.Drawing.Point(126, 0)
        Me.lbCategoria.Name = "lbCategoria"
        Me.lbCategoria.Size = New System.Drawing.Size(555, 21)
        Me.lbCategoria.TabIndex = 282
        Me.lbCategoria.Text = "<NINGUNA>"
        Me.lbCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarCategoria
        '
        Me.btnBuscarCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCategoria.Image = CType(resources.GetObject("btnBuscarCategoria.Image"), System.Drawing.Image)
        Me.btnBuscarCategoria.Location = New System.Drawing.Point(687, -1)
        Me.btnBuscarCategoria.Name = "btnBuscarCategoria"
        Me.btnBuscarCategoria.Size = New System.Drawing.Size(25, 25)
        Me.btnBuscarCategoria.TabIndex = 264
        Me.btnBuscarCategoria.TabStop = False
        '
        'PanelArticulo
        '
        Me.PanelArticulo.Controls.Add(Me.btnBuscarArticulo)
        Me.PanelArticulo.Controls.Add(Me.txtRefArticulo)
        Me.PanelArticulo.Controls.Add(Me.lbNomArticulo)
        Me.PanelArticulo.Location = New System.Drawing.Point(140, 195)
        Me.PanelArticulo.Name = "PanelArticulo"
        Me.PanelArticulo.Size = New System.Drawing.Size(730, 26)
        Me.PanelArticulo.TabIndex = 6
        Me.PanelArticulo.Visible = False
        '
        'btnBuscarArticulo
        '
        Me.btnBuscarArticulo.Image = CType(resources.GetObject("btnBuscarArticulo.Image"), System.Drawing.Image)
        Me.btnBuscarArticulo.Location = New System.Drawing.Point(131, 1)
        Me.btnBuscarArticulo.Name = "btnBuscarArticulo"
        Me.btnBuscarArticulo.Size = New System.Drawing.Size(25, 25)
        Me.btnBuscarArticulo.TabIndex = 134
        Me.btnBuscarArticulo.TabStop = False
        '
        'txtRefArticulo
        '
        Me.txtRefArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefArticulo.Location = New System.Drawing.Point(0, 4)
        Me.txtRefArticulo.MaxLength = 50
        Me.txtRefArticulo.Name = "txtRefArticulo"
        Me.txtRefArticulo.Size = New System.Drawing.Size(125, 21)
        Me.txtRefArticulo.TabIndex = 0
        '
        'lbNomArticulo
        '
        Me.lbNomArticulo.BackColor = System.Drawing.SystemColors.Info
        Me.lbNomArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNomArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNomArticulo.Location = New System.Drawing.Point(162, 3)
        Me.lbNomArticulo.Name = "lbNomArticulo"
        Me.lbNomArticulo.Size = New System.Drawing.Size(506, 21)
        Me.lbNomArticulo.TabIndex = 135
        Me.lbNomArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ckArticulo
        '
        Me.ckArticulo.AutoSize = True
        Me.ckArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckArticulo.Location = New System.Drawing.Point(8, 203)
        Me.ckArticulo.Name = "ckArticulo"
        Me.ckArticulo.Size = New System.Drawing.Size(69, 17)
        Me.ckArticulo.TabIndex = 7
        Me.ckArticulo.Text = "Artículo"
        '
        'PanelFecha
        '
        Me.PanelFecha.Controls.Add(Me.dtCreacionDesde)
        Me.PanelFecha.Controls.Add(Me.Label2)
        Me.PanelFecha.Controls.Add(Me.Label4)
        Me.PanelFecha.Controls.Add(Me.dtCreacionHasta)
        Me.PanelFecha.Location = New System.Drawing.Point(128, 222)
        Me.PanelFecha.Name = "PanelFecha"
        Me.PanelFecha.Size = New System.Drawing.Size(355, 26)
        Me.PanelFecha.TabIndex = 8
        Me.PanelFecha.Visible = False
        '
        'dtCreacionDesde
        '
        Me.dtCreacionDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtCreacionDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtCreacionDesde.Location = New System.Drawing.Point(62, 4)
        Me.dtCreacionDesde.Name = "dtCreacionDesde"
        Me.dtCreacionDesde.Size = New System.Drawing.Size(110, 21)
        Me.dtCreacionDesde.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Desde:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(170, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 15)
        Me.Label4.TabIndex = 167
        Me.Label4.Text = "Hasta:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtCreacionHasta
        '
        Me.dtCreacionHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtCreacionHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtCreacionHasta.Location = New System.Drawing.Point(233, 4)
        Me.dtCreacionHasta.Name = "dtCreacionHasta"
        Me.dtCreacionHasta.Size = New System.Drawing.Size(110, 21)
        Me.dtCreacionHasta.TabIndex = 1
        '
        'ckFechaCreacion
        '
        Me.ckFechaCreacion.AutoSize = True
        Me.ckFechaCreacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckFechaCreacion.Location = New System.Drawing.Point(8, 230)
        Me.ckFechaCreacion.Name = "ckFechaCreacion"
        Me.ckFechaCreacion.Size = New System.Drawing.Size(114, 17)
        Me.ckFechaCreacion.TabIndex = 8
        Me.ckFechaCreacion.Text = "Fecha Creación"
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Image = CType(resources.GetObject("btnFiltrar.Image"), System.Drawing.Image)
        Me.btnFiltrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrar.Location = New System.Drawing.Point(709, 235)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(143, 38)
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
        Me.PanelMarca.Location = New System.Drawing.Point(140, 93)
        Me.PanelMarca.Name = "PanelMarca"
        Me.PanelMarca.Size = New System.Drawing.Size(730, 23)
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
        Me.lbRefMarca.Size = New System.Drawing.Size(119, 21)
        Me.lbRefMarca.TabIndex = 276
        Me.lbRefMarca.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarMarca
        '
        Me.btnBuscarMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarMarca.Image = CType(resources.GetObject("btnBuscarMarca.Image"), System.Drawing.Image)
        Me.btnBuscarMarca.Location = New System.Drawing.Point(687, -1)
        Me.btnBuscarMarca.Name = "btnBuscarMarca"
        Me.btnBuscarMarca.Size = New System.Drawing.Size(25, 25)
        Me.btnBuscarMarca.TabIndex = 266
        Me.btnBuscarMarca.TabStop = False
        '
        'lbMarca
        '
        Me.lbMarca.BackColor = System.Drawing.SystemColors.Info
        Me.lbMarca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMarca.Location = New System.Drawing.Point(126, 0)
        Me.lbMarca.Name = "lbMarca"
        Me.lbMarca.Size = New System.Drawing.Size(555, 21)
        Me.lbMarca.TabIndex = 275
        Me.lbMarca.Text = "<NINGUNA>"
        Me.lbMarca.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelCalidad
        '
        Me.PanelCalidad.Controls.Add(Me.lbRefCalidad)
        Me.PanelCalidad.Controls.Add(Me.btnBuscarCalidad)
        Me.PanelCalidad.Controls.Add(Me.lbCalidad)
        Me.PanelCalidad.Location = New System.Drawing.Point(140, 119)
        Me.PanelCalidad.Name = "PanelCalidad"
        Me.PanelCalidad.Size = New System.Drawing.Size(730, 23)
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
        Me.lbRefCalidad.Size = New System.Drawing.Size(119, 21)
        Me.lbRefCalidad.TabIndex = 278
        Me.lbRefCalidad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarCalidad
        '
        Me.btnBuscarCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCalidad.Image = CType(resources.GetObject("btnBuscarCalidad.Image"), System.Drawing.Image)
        Me.btnBuscarCalidad.Location = New System.Drawing.Point(687, -1)
        Me.btnBuscarCalidad.Name = "btnBuscarCalidad"
        Me.btnBuscarCalidad.Size = New System.Drawing.Size(25, 25)
        Me.btnBuscarCalidad.TabIndex = 267
        Me.btnBuscarCalidad.TabStop = False
        '
        'lbCalidad
        '
        Me.lbCalidad.BackColor = System.Drawing.SystemColors.Info
        Me.lbCalidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCalidad.Location = New System.Drawing.Point(126, 0)
        Me.lbCalidad.Name = "lbCalidad"
        Me.lbCalidad.Size = New System.Drawing.Size(555, 21)
        Me.lbCalidad.TabIndex = 277
        Me.lbCalidad.Text = "<NINGUNA>"
        Me.lbCalidad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelTemporada
        '
        Me.PanelTemporada.Controls.Add(Me.lbRefTemporada)
        Me.PanelTemporada.Controls.Add(Me.btnBuscarTemporada)
        Me.PanelTemporada.Controls.Add(Me.lbTemporada)
        Me.PanelTemporada.Location = New System.Drawing.Point(140, 145)
        Me.PanelTemporada.Name = "PanelTemporada"
        Me.PanelTemporada.Size = New System.Drawing.Size(730, 23)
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
        Me.lbRefTemporada.Size = New System.Drawing.Size(119, 21)
        Me.lbRefTemporada.TabIndex = 280
        Me.lbRefTemporada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarTemporada
        '
        Me.btnBuscarTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarTemporada.Image = CType(resources.GetObject("btnBuscarTemporada.Image"), System.Drawing.Image)
        Me.btnBuscarTemporada.Location = New System.Drawing.Point(687, -1)
        Me.btnBuscarTemporada.Name = "btnBuscarTemporada"
        Me.btnBuscarTemporada.Size = New System.Drawing.Size(25, 25)
        Me.btnBuscarTemporada.TabIndex = 268
        Me.btnBuscarTemporada.TabStop = False
        '
        'lbTemporada
        '
        Me.lbTemporada.BackColor = System.Drawing.SystemColors.Info
        Me.lbTemporada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTemporada.Location = New System.Drawing.Point(126, 0)
        Me.lbTemporada.Name = "lbTemporada"
        Me.lbTemporada.Size = New System.Drawing.Size(555, 21)
        Me.lbTemporada.TabIndex = 279
        Me.lbTemporada.Text = "<NINGUNA>"
        Me.lbTemporada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnImprimir})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1205, 36)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(49, 33)
        Me.btnCerrar.Text = "Cerrar"
        Me.btnCerrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 36)
        '
        'btnImprimir
        '
        Me.btnImprimir.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ValoradoToolStripMenuItem, Me.NoValoradoToolStripMenuItem})
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(61, 33)
        Me.btnImprimir.Text = "Imprimir"
        Me.btnImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnImprimir.ToolTipText = "Imprimir"
        '
        'ValoradoToolStripMenuItem
        '
        Me.ValoradoToolStripMenuItem.Name = "ValoradoToolStripMenuItem"
        Me.ValoradoToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.ValoradoToolStripMenuItem.Text = "Valorado"
        Me.ValoradoToolStripMenuItem.Visible = False
        '
        'NoValoradoToolStripMenuItem
        '
        Me.NoValoradoToolStripMenuItem.Name = "NoValoradoToolStripMenuItem"
        Me.NoValoradoToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.NoValoradoToolStripMenuItem.Text = "No Valorado"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 36)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1205, 719)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TablaArticulos)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1197, 693)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Situación Actual"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TablaArticulos
        '
        Me.TablaArticulos.AllowUserToAddRows = False
        Me.TablaArticulos.AllowUserToDeleteRows = False
        Me.TablaArticulos.AllowUserToOrderColumns = True
        Me.TablaArticulos.AllowUserToResizeRows = False
        Me.TablaArticulos.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.TablaArticulos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TablaArticulos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNArticulo, Me.cReferenciaArticulo, Me.cNombreArticulo, Me.cColorArticulo, Me.cTallaArticulo, Me.cStPrep, Me.cStReserv, Me.cStDisp, Me.cMinimo, Me.cStTotal})
        Me.TablaArticulos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaArticulos.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.TablaArticulos.Location = New System.Drawing.Point(3, 285)
        Me.TablaArticulos.Name = "TablaArticulos"
        Me.TablaArticulos.RowHeadersWidth = 30
        Me.TablaArticulos.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.AliceBlue
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaArticulos.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.TablaArticulos.RowTemplate.Height = 18
        Me.TablaArticulos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TablaArticulos.Size = New System.Drawing.Size(1191, 353)
        Me.TablaArticulos.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lbTotalStPrep)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.lbTotalStockT)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.lbTotalStDisp)
        Me.GroupBox2.Controls.Add(Me.lbTotalStReserv)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Location = New System.Drawing.Point(3, 638)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1191, 52)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        '
        'lbTotalStPrep
        '
        Me.lbTotalStPrep.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalStPrep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalStPrep.Location = New System.Drawing.Point(125, 19)
        Me.lbTotalStPrep.Name = "lbTotalStPrep"
        Me.lbTotalStPrep.Size = New System.Drawing.Size(104, 19)
        Me.lbTotalStPrep.TabIndex = 13
        Me.lbTotalStPrep.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Total Stock Prep.:"
        '
        'lbTotalStockT
        '
        Me.lbTotalStockT.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalStockT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalStockT.Location = New System.Drawing.Point(821, 19)
        Me.lbTotalStockT.Name = "lbTotalStockT"
        Me.lbTotalStockT.Size = New System.Drawing.Size(97, 19)
        Me.lbTotalStockT.TabIndex = 11
        Me.lbTotalStockT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(713, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(102, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Total Stock Tot.:"
        '
        'lbTotalStDisp
        '
        Me.lbTotalStDisp.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalStDisp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalStDisp.Location = New System.Drawing.Point(601, 19)
        Me.lbTotalStDisp.Name = "lbTotalStDisp"
        Me.lbTotalStDisp.Size = New System.Drawing.Size(101, 19)
        Me.lbTotalStDisp.TabIndex = 9
        Me.lbTotalStDisp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalStReserv
        '
        Me.lbTotalStReserv.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalStReserv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalStReserv.Location = New System.Drawing.Point(371, 19)
        Me.lbTotalStReserv.Name = "lbTotalStReserv"
        Me.lbTotalStReserv.Size = New System.Drawing.Size(104, 19)
        Me.lbTotalStReserv.TabIndex = 8
        Me.lbTotalStReserv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(486, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Total Stock Disp.:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(241, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(124, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Total Stock Reserv.:"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TablaArticulosFecha)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1197, 693)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Situación Entre Fechas"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TablaArticulosFecha
        '
        Me.TablaArticulosFecha.AllowUserToAddRows = False
        Me.TablaArticulosFecha.AllowUserToDeleteRows = False
        Me.TablaArticulosFecha.AllowUserToOrderColumns = True
        Me.TablaArticulosFecha.AllowUserToResizeRows = False
        Me.TablaArticulosFecha.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.TablaArticulosFecha.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TablaArticulosFecha.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNArticuloFecha, Me.cReferenciaArticuloFecha, Me.cNombreArticuloFecha, Me.cColorArticulofecha, Me.cTallaArticulofecha, Me.cStTotalFecha, Me.cPrecioCoste, Me.cCosteTotal})
        Me.TablaArticulosFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaArticulosFecha.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.TablaArticulosFecha.Location = New System.Drawing.Point(3, 321)
        Me.TablaArticulosFecha.Name = "TablaArticulosFecha"
        Me.TablaArticulosFecha.RowHeadersWidth = 30
        Me.TablaArticulosFecha.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.AliceBlue
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaArticulosFecha.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.TablaArticulosFecha.RowTemplate.Height = 18
        Me.TablaArticulosFecha.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TablaArticulosFecha.Size = New System.Drawing.Size(1191, 317)
        Me.TablaArticulosFecha.TabIndex = 3
        '
        'cNArticuloFecha
        '
        Me.cNArticuloFecha.FillWeight = 60.0!
        Me.cNArticuloFecha.HeaderText = ">"
        Me.cNArticuloFecha.Name = "cNArticuloFecha"
        Me.cNArticuloFecha.ReadOnly = True
        Me.cNArticuloFecha.Width = 45
        '
        'cReferenciaArticuloFecha
        '
        Me.cReferenciaArticuloFecha.FillWeight = 60.0!
        Me.cReferenciaArticuloFecha.HeaderText = "Referencia"
        Me.cReferenciaArticuloFecha.Name = "cReferenciaArticuloFecha"
        Me.cReferenciaArticuloFecha.ReadOnly = True
        Me.cReferenciaArticuloFecha.Width = 120
        '
        'cNombreArticuloFecha
        '
        Me.cNombreArticuloFecha.FillWeight = 60.0!
        Me.cNombreArticuloFecha.HeaderText = "Artículo"
        Me.cNombreArticuloFecha.Name = "cNombreArticuloFecha"
        Me.cNombreArticuloFecha.ReadOnly = True
        Me.cNombreArticuloFecha.Width = 350
        '
        'cColorArticulofecha
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.cColorArticulofecha.DefaultCellStyle = DataGridViewCellStyle3
        Me.cColorArticulofecha.FillWeight = 60.0!
        Me.cColorArticulofecha.HeaderText = "Color"
        Me.cColorArticulofecha.Name = "cColorArticulofecha"
        Me.cColorArticulofecha.ReadOnly = True
        Me.cColorArticulofecha.Width = 130
        '
        'cTallaArticulofecha
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cTallaArticulofecha.DefaultCellStyle = DataGridViewCellStyle4
        Me.cTallaArticulofecha.FillWeight = 60.0!
        Me.cTallaArticulofecha.HeaderText = "Talla"
        Me.cTallaArticulofecha.Name = "cTallaArticulofecha"
        Me.cTallaArticulofecha.ReadOnly = True
        Me.cTallaArticulofecha.Width = 110
        '
        'cStTotalFecha
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cStTotalFecha.DefaultCellStyle = DataGridViewCellStyle5
        Me.cStTotalFecha.HeaderText = "Stock Total"
        Me.cStTotalFecha.Name = "cStTotalFecha"
        Me.cStTotalFecha.ReadOnly = True
        Me.cStTotalFecha.Width = 90
        '
        'cPrecioCoste
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecioCoste.DefaultCellStyle = DataGridViewCellStyle6
        Me.cPrecioCoste.HeaderText = "Coste"
        Me.cPrecioCoste.Name = "cPrecioCoste"
        Me.cPrecioCoste.ReadOnly = True
        Me.cPrecioCoste.Width = 90
        '
        'cCosteTotal
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCosteTotal.DefaultCellStyle = DataGridViewCellStyle7
        Me.cCosteTotal.HeaderText = "C. Total"
        Me.cCosteTotal.Name = "cCosteTotal"
        Me.cCosteTotal.Width = 90
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lbCoste)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.lbTotalStockFecha)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox4.Location = New System.Drawing.Point(3, 638)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1191, 52)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Totales"
        '
        'lbCoste
        '
        Me.lbCoste.BackColor = System.Drawing.SystemColors.Info
        Me.lbCoste.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCoste.Location = New System.Drawing.Point(954, 17)
        Me.lbCoste.Name = "lbCoste"
        Me.lbCoste.Size = New System.Drawing.Size(85, 19)
        Me.lbCoste.TabIndex = 13
        Me.lbCoste.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(903, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 13)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "Coste:"
        '
        'lbTotalStockFecha
        '
        Me.lbTotalStockFecha.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalStockFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalStockFecha.Location = New System.Drawing.Point(765, 17)
        Me.lbTotalStockFecha.Name = "lbTotalStockFecha"
        Me.lbTotalStockFecha.Size = New System.Drawing.Size(85, 19)
        Me.lbTotalStockFecha.TabIndex = 11
        Me.lbTotalStockFecha.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(715, 20)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(44, 13)
        Me.Label31.TabIndex = 10
        Me.Label31.Text = "Stock:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.pStockAFecha)
        Me.GroupBox3.Controls.Add(Me.ckStockEntreFechas)
        Me.GroupBox3.Controls.Add(Me.pFamiliaFecha)
        Me.GroupBox3.Controls.Add(Me.pUbicacionFecha)
        Me.GroupBox3.Controls.Add(Me.ckArticulosStockFecha)
        Me.GroupBox3.Controls.Add(Me.ckAlmacenFecha)
        Me.GroupBox3.Controls.Add(Me.ckTemporadaFecha)
        Me.GroupBox3.Controls.Add(Me.ckCalidadFecha)
        Me.GroupBox3.Controls.Add(Me.ckMarcaFecha)
        Me.GroupBox3.Controls.Add(Me.ckFamiliaFecha)
        Me.GroupBox3.Controls.Add(Me.ckCategoriaFecha)
        Me.GroupBox3.Controls.Add(Me.pCategoriaFecha)
        Me.GroupBox3.Controls.Add(Me.pArticuloFecha)
        Me.GroupBox3.Controls.Add(Me.ckArticuloFecha)
        Me.GroupBox3.Controls.Add(Me.pFechaCreacionFecha)
        Me.GroupBox3.Controls.Add(Me.ckFechaCreacionFecha)
        Me.GroupBox3.Controls.Add(Me.btnGenerarListaFecha)
        Me.GroupBox3.Controls.Add(Me.pMarcaFecha)
        Me.GroupBox3.Controls.Add(Me.pCalidadFecha)
        Me.GroupBox3.Controls.Add(Me.pTemporadaFecha)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1191, 318)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Filtro"
        '
        'pStockAFecha
        '
        Me.pStockAFecha.Controls.Add(Me.dtStockFechaDesde)
        Me.pStockAFecha.Controls.Add(Me.Label10)
        Me.pStockAFecha.Controls.Add(Me.Label11)
        Me.pStockAFecha.Controls.Add(Me.dtStockFechaHasta)
        Me.pStockAFecha.Location = New System.Drawing.Point(142, 253)
        Me.pStockAFecha.Name = "pStockAFecha"
        Me.pStockAFecha.Size = New System.Drawing.Size(477, 26)
        Me.pStockAFecha.TabIndex = 313
        Me.pStockAFecha.Visible = False
        '
        'dtStockFechaDesde
        '
        Me.dtStockFechaDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtStockFechaDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtStockFechaDesde.Location = New System.Drawing.Point(59, 4)
        Me.dtStockFechaDesde.Name = "dtStockFechaDesde"
        Me.dtStockFechaDesde.ShowCheckBox = True
        Me.dtStockFechaDesde.Size = New System.Drawing.Size(110, 21)
        Me.dtStockFechaDesde.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(2, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 15)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Desde:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(167, 7)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 15)
        Me.Label11.TabIndex = 167
        Me.Label11.Text = "Hasta:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtStockFechaHasta
        '
        Me.dtStockFechaHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtStockFechaHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtStockFechaHasta.Location = New System.Drawing.Point(230, 4)
        Me.dtStockFechaHasta.Name = "dtStockFechaHasta"
        Me.dtStockFechaHasta.Size = New System.Drawing.Size(110, 21)
        Me.dtStockFechaHasta.TabIndex = 1
        '
        'ckStockEntreFechas
        '
        Me.ckStockEntreFechas.AutoSize = True
        Me.ckStockEntreFechas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckStockEntreFechas.Location = New System.Drawing.Point(8, 258)
        Me.ckStockEntreFechas.Name = "ckStockEntreFechas"
        Me.ckStockEntreFechas.Size = New System.Drawing.Size(135, 17)
        Me.ckStockEntreFechas.TabIndex = 312
        Me.ckStockEntreFechas.Text = "Stock Entre Fechas"
        '
        'pFamiliaFecha
        '
        Me.pFamiliaFecha.Controls.Add(Me.ckSubFamiliaFecha)
        Me.pFamiliaFecha.Controls.Add(Me.lbRefFamiliaFecha)
        Me.pFamiliaFecha.Controls.Add(Me.lbFamiliaFecha)
        Me.pFamiliaFecha.Controls.Add(Me.btnBuscarFamiliaFecha)
        Me.pFamiliaFecha.Controls.Add(Me.pSubFamiliaFecha)
        Me.pFamiliaFecha.Location = New System.Drawing.Point(97, 41)
        Me.pFamiliaFecha.Name = "pFamiliaFecha"
        Me.pFamiliaFecha.Size = New System.Drawing.Size(775, 48)
        Me.pFamiliaFecha.TabIndex = 311
        Me.pFamiliaFecha.Visible = False
        '
        'ckSubFamiliaFecha
        '
        Me.ckSubFamiliaFecha.AutoSize = True
        Me.ckSubFamiliaFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckSubFamiliaFecha.Location = New System.Drawing.Point(3, 28)
        Me.ckSubFamiliaFecha.Name = "ckSubFamiliaFecha"
        Me.ckSubFamiliaFecha.Size = New System.Drawing.Size(86, 17)
        Me.ckSubFamiliaFecha.TabIndex = 292
        Me.ckSubFamiliaFecha.Text = "Subfamilia"
        '
        'lbRefFamiliaFecha
        '
        Me.lbRefFamiliaFecha.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefFamiliaFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefFamiliaFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefFamiliaFecha.Location = New System.Drawing.Point(45, 0)
        Me.lbRefFamiliaFecha.Name = "lbRefFamiliaFecha"
        Me.lbRefFamiliaFecha.Size = New System.Drawing.Size(119, 21)
        Me.lbRefFamiliaFecha.TabIndex = 274
        Me.lbRefFamiliaFecha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbFamiliaFecha
        '
        Me.lbFamiliaFecha.BackColor = System.Drawing.SystemColors.Info
        Me.lbFamiliaFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFamiliaFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFamiliaFecha.Location = New System.Drawing.Point(171, 0)
        Me.lbFamiliaFecha.Name = "lbFamiliaFecha"
        Me.lbFamiliaFecha.Size = New System.Drawing.Size(555, 21)
        Me.lbFamiliaFecha.TabIndex = 273
        Me.lbFamiliaFecha.Text = "<NINGUNA>"
        Me.lbFamiliaFecha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarFamiliaFecha
        '
        Me.btnBuscarFamiliaFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarFamiliaFecha.Image = CType(resources.GetObject("btnBuscarFamiliaFecha.Image"), System.Drawing.Image)
        Me.btnBuscarFamiliaFecha.Location = New System.Drawing.Point(734, 0)
        Me.btnBuscarFamiliaFecha.Name = "btnBuscarFamiliaFecha"
        Me.btnBuscarFamiliaFecha.Size = New System.Drawing.Size(31, 21)
        Me.btnBuscarFamiliaFecha.TabIndex = 265
        Me.btnBuscarFamiliaFecha.TabStop = False
        '
        'pSubFamiliaFecha
        '
        Me.pSubFamiliaFecha.Controls.Add(Me.lbRefSubfamiliaFecha)
        Me.pSubFamiliaFecha.Controls.Add(Me.lbSubfamiliaFecha)
        Me.pSubFamiliaFecha.Controls.Add(Me.btnBuscarSubfamiliaFecha)
        Me.pSubFamiliaFecha.Location = New System.Drawing.Point(92, 24)
        Me.pSubFamiliaFecha.Name = "pSubFamiliaFecha"
        Me.pSubFamiliaFecha.Size = New System.Drawing.Size(683, 23)
        Me.pSubFamiliaFecha.TabIndex = 300
        Me.pSubFamiliaFecha.Visible = False
        '
        'lbRefSubfamiliaFecha
        '
        Me.lbRefSubfamiliaFecha.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefSubfamiliaFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefSubfamiliaFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefSubfamiliaFecha.Location = New System.Drawing.Point(3, 1)
        Me.lbRefSubfamiliaFecha.Name = "lbRefSubfamiliaFecha"
        Me.lbRefSubfamiliaFecha.Size = New System.Drawing.Size(115, 21)
        Me.lbRefSubfamiliaFecha.TabIndex = 295
        Me.lbRefSubfamiliaFecha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbSubfamiliaFecha
        '
        Me.lbSubfamiliaFecha.BackColor = System.Drawing.SystemColors.Info
        Me.lbSubfamiliaFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbSubfamiliaFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSubfamiliaFecha.Location = New System.Drawing.Point(124, 1)
        Me.lbSubfamiliaFecha.Name = "lbSubfamiliaFecha"
        Me.lbSubfamiliaFecha.Size = New System.Drawing.Size(510, 21)
        Me.lbSubfamiliaFecha.TabIndex = 294
        Me.lbSubfamiliaFecha.Text = "<NINGUNA>"
        Me.lbSubfamiliaFecha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarSubfamiliaFecha
        '
        Me.btnBuscarSubfamiliaFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarSubfamiliaFecha.Image = CType(resources.GetObject("btnBuscarSubfamiliaFecha.Image"), System.Drawing.Image)
        Me.btnBuscarSubfamiliaFecha.Location = New System.Drawing.Point(642, 1)
        Me.btnBuscarSubfamiliaFecha.Name = "btnBuscarSubfamiliaFecha"
        Me.btnBuscarSubfamiliaFecha.Size = New System.Drawing.Size(31, 21)
        Me.btnBuscarSubfamiliaFecha.TabIndex = 293
        Me.btnBuscarSubfamiliaFecha.TabStop = False
        '
        'pUbicacionFecha
        '
        Me.pUbicacionFecha.Controls.Add(Me.btnBuscarAlmacenesFechas)
        Me.pUbicacionFecha.Controls.Add(Me.lbAlmacenesFechas)
        Me.pUbicacionFecha.Controls.Add(Me.ckUbicacionFechas)
        Me.pUbicacionFecha.Controls.Add(Me.PanelUbicacionFechas)
        Me.pUbicacionFecha.Location = New System.Drawing.Point(142, 170)
        Me.pUbicacionFecha.Name = "pUbicacionFecha"
        Me.pUbicacionFecha.Size = New System.Drawing.Size(859, 27)
        Me.pUbicacionFecha.TabIndex = 6
        Me.pUbicacionFecha.Visible = False
        '
        'btnBuscarAlmacenesFechas
        '
        Me.btnBuscarAlmacenesFechas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarAlmacenesFechas.Image = CType(resources.GetObject("btnBuscarAlmacenesFechas.Image"), System.Drawing.Image)
        Me.btnBuscarAlmacenesFechas.Location = New System.Drawing.Point(333, 0)
        Me.btnBuscarAlmacenesFechas.Name = "btnBuscarAlmacenesFechas"
        Me.btnBuscarAlmacenesFechas.Size = New System.Drawing.Size(25, 25)
        Me.btnBuscarAlmacenesFechas.TabIndex = 304
        Me.btnBuscarAlmacenesFechas.TabStop = False
        '
        'lbAlmacenesFechas
        '
        Me.lbAlmacenesFechas.BackColor = System.Drawing.SystemColors.Info
        Me.lbAlmacenesFechas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbAlmacenesFechas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAlmacenesFechas.Location = New System.Drawing.Point(0, 2)
        Me.lbAlmacenesFechas.Name = "lbAlmacenesFechas"
        Me.lbAlmacenesFechas.Size = New System.Drawing.Size(327, 21)
        Me.lbAlmacenesFechas.TabIndex = 305
        Me.lbAlmacenesFechas.Text = "<NINGUNO>"
        Me.lbAlmacenesFechas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ckUbicacionFechas
        '
        Me.ckUbicacionFechas.AutoSize = True
        Me.ckUbicacionFechas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckUbicacionFechas.Location = New System.Drawing.Point(377, 5)
        Me.ckUbicacionFechas.Name = "ckUbicacionFechas"
        Me.ckUbicacionFechas.Size = New System.Drawing.Size(80, 17)
        Me.ckUbicacionFechas.TabIndex = 303
        Me.ckUbicacionFechas.Text = "Ubicación"
        Me.ckUbicacionFechas.Visible = False
        '
        'PanelUbicacionFechas
        '
        Me.PanelUbicacionFechas.Controls.Add(Me.cbAlturaFecha)
        Me.PanelUbicacionFechas.Controls.Add(Me.Label15)
        Me.PanelUbicacionFechas.Controls.Add(Me.cbPasilloFecha)
        Me.PanelUbicacionFechas.Controls.Add(Me.Label14)
        Me.PanelUbicacionFechas.Controls.Add(Me.cbHileraFecha)
        Me.PanelUbicacionFechas.Controls.Add(Me.Label16)
        Me.PanelUbicacionFechas.Location = New System.Drawing.Point(461, 2)
        Me.PanelUbicacionFechas.Name = "PanelUbicacionFechas"
        Me.PanelUbicacionFechas.Size = New System.Drawing.Size(390, 23)
        Me.PanelUbicacionFechas.TabIndex = 306
        Me.PanelUbicacionFechas.Visible = False
        '
        'cbAlturaFecha
        '
        Me.cbAlturaFecha.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAlturaFecha.FormattingEnabled = True
        Me.cbAlturaFecha.Location = New System.Drawing.Point(309, 1)
        Me.cbAlturaFecha.Name = "cbAlturaFecha"
        Me.cbAlturaFecha.Size = New System.Drawing.Size(65, 21)
        Me.cbAlturaFecha.TabIndex = 3
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(261, 4)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(46, 13)
        Me.Label15.TabIndex = 298
        Me.Label15.Text = "Altura:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbPasilloFecha
        '
        Me.cbPasilloFecha.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPasilloFecha.FormattingEnabled = True
        Me.cbPasilloFecha.Location = New System.Drawing.Point(54, 1)
        Me.cbPasilloFecha.Name = "cbPasilloFecha"
        Me.cbPasilloFecha.Size = New System.Drawing.Size(65, 21)
        Me.cbPasilloFecha.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(4, 4)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 13)
        Me.Label14.TabIndex = 294
        Me.Label14.Text = "Pasillo:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbHileraFecha
        '
        Me.cbHileraFecha.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbHileraFecha.FormattingEnabled = True
        Me.cbHileraFecha.Location = New System.Drawing.Point(182, 1)
        Me.cbHileraFecha.Name = "cbHileraFecha"
        Me.cbHileraFecha.Size = New System.Drawing.Size(65, 21)
        Me.cbHileraFecha.TabIndex = 2
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(135, 4)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(45, 13)
        Me.Label16.TabIndex = 296
        Me.Label16.Text = "Hilera:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ckArticulosStockFecha
        '
        Me.ckArticulosStockFecha.AutoSize = True
        Me.ckArticulosStockFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckArticulosStockFecha.Location = New System.Drawing.Point(8, 286)
        Me.ckArticulosStockFecha.Name = "ckArticulosStockFecha"
        Me.ckArticulosStockFecha.Size = New System.Drawing.Size(214, 17)
        Me.ckArticulosStockFecha.TabIndex = 9
        Me.ckArticulosStockFecha.Text = "Mostrar Sólo Articulos Con Stock"
        '
        'ckAlmacenFecha
        '
        Me.ckAlmacenFecha.AutoSize = True
        Me.ckAlmacenFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckAlmacenFecha.Location = New System.Drawing.Point(8, 175)
        Me.ckAlmacenFecha.Name = "ckAlmacenFecha"
        Me.ckAlmacenFecha.Size = New System.Drawing.Size(88, 17)
        Me.ckAlmacenFecha.TabIndex = 5
        Me.ckAlmacenFecha.Text = "Almacenes"
        '
        'ckTemporadaFecha
        '
        Me.ckTemporadaFecha.AutoSize = True
        Me.ckTemporadaFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckTemporadaFecha.Location = New System.Drawing.Point(8, 148)
        Me.ckTemporadaFecha.Name = "ckTemporadaFecha"
        Me.ckTemporadaFecha.Size = New System.Drawing.Size(91, 17)
        Me.ckTemporadaFecha.TabIndex = 4
        Me.ckTemporadaFecha.Text = "Temporada"
        '
        'ckCalidadFecha
        '
        Me.ckCalidadFecha.AutoSize = True
        Me.ckCalidadFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckCalidadFecha.Location = New System.Drawing.Point(8, 123)
        Me.ckCalidadFecha.Name = "ckCalidadFecha"
        Me.ckCalidadFecha.Size = New System.Drawing.Size(69, 17)
        Me.ckCalidadFecha.TabIndex = 3
        Me.ckCalidadFecha.Text = "Calidad"
        '
        'ckMarcaFecha
        '
        Me.ckMarcaFecha.AutoSize = True
        Me.ckMarcaFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckMarcaFecha.Location = New System.Drawing.Point(8, 97)
        Me.ckMarcaFecha.Name = "ckMarcaFecha"
        Me.ckMarcaFecha.Size = New System.Drawing.Size(60, 17)
        Me.ckMarcaFecha.TabIndex = 2
        Me.ckMarcaFecha.Text = "Marca"
        '
        'ckFamiliaFecha
        '
        Me.ckFamiliaFecha.AutoSize = True
        Me.ckFamiliaFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckFamiliaFecha.Location = New System.Drawing.Point(8, 45)
        Me.ckFamiliaFecha.Name = "ckFamiliaFecha"
        Me.ckFamiliaFecha.Size = New System.Drawing.Size(66, 17)
        Me.ckFamiliaFecha.TabIndex = 1
        Me.ckFamiliaFecha.Text = "Familia"
        '
        'ckCategoriaFecha
        '
        Me.ckCategoriaFecha.AutoSize = True
        Me.ckCategoriaFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckCategoriaFecha.Location = New System.Drawing.Point(8, 20)
        Me.ckCategoriaFecha.Name = "ckCategoriaFecha"
        Me.ckCategoriaFecha.Size = New System.Drawing.Size(82, 17)
        Me.ckCategoriaFecha.TabIndex = 0
        Me.ckCategoriaFecha.Text = "Categoría"
        '
        'pCategoriaFecha
        '
        Me.pCategoriaFecha.Controls.Add(Me.lbRefCategoriaFecha)
        Me.pCategoriaFecha.Controls.Add(Me.lbCategoriaFecha)
        Me.pCategoriaFecha.Controls.Add(Me.btnBuscarCategoriaFecha)
        Me.pCategoriaFecha.Location = New System.Drawing.Point(142, 15)
        Me.pCategoriaFecha.Name = "pCategoriaFecha"
        Me.pCategoriaFecha.Size = New System.Drawing.Size(730, 23)
        Me.pCategoriaFecha.TabIndex = 284
        Me.pCategoriaFecha.Visible = False
        '
        'lbRefCategoriaFecha
        '
        Me.lbRefCategoriaFecha.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefCategoriaFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefCategoriaFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefCategoriaFecha.Location = New System.Drawing.Point(0, 0)
        Me.lbRefCategoriaFecha.Name = "lbRefCategoriaFecha"
        Me.lbRefCategoriaFecha.Size = New System.Drawing.Size(119, 21)
        Me.lbRefCategoriaFecha.TabIndex = 283
        Me.lbRefCategoriaFecha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCategoriaFecha
        '
        Me.lbCategoriaFecha.BackColor = System.Drawing.SystemColors.Info
        Me.lbCategoriaFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCategoriaFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCategoriaFecha.Location = New System.Drawing.Point(126, 0)
        Me.lbCategoriaFecha.Name = "lbCategoriaFecha"
        Me.lbCategoriaFecha.Size = New System.Drawing.Size(555, 21)
        Me.lbCategoriaFecha.TabIndex = 282
        Me.lbCategoriaFecha.Text = "<NINGUNA>"
        Me.lbCategoriaFecha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarCategoriaFecha
        '
        Me.btnBuscarCategoriaFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCategoriaFecha.Image = CType(resources.GetObject("btnBuscarCategoriaFecha.Image"), System.Drawing.Image)
        Me.btnBuscarCategoriaFecha.Location = New System.Drawing.Point(689, 0)
        Me.btnBuscarCategoriaFecha.Name = "btnBuscarCategoriaFecha"
        Me.btnBuscarCategoriaFecha.Size = New System.Drawing.Size(31, 21)
        Me.btnBuscarCategoriaFecha.TabIndex = 264
        Me.btnBuscarCategoriaFecha.TabStop = False
        '
        'pArticuloFecha
        '
        Me.pArticuloFecha.Controls.Add(Me.btnBuscarArticuloFecha)
        Me.pArticuloFecha.Controls.Add(Me.txtRefArticuloFecha)
        Me.pArticuloFecha.Controls.Add(Me.lbNomArticuloFecha)
        Me.pArticuloFecha.Location = New System.Drawing.Point(142, 195)
        Me.pArticuloFecha.Name = "pArticuloFecha"
        Me.pArticuloFecha.Size = New System.Drawing.Size(730, 26)
        Me.pArticuloFecha.TabIndex = 6
        Me.pArticuloFecha.Visible = False
        '
        'btnBuscarArticuloFecha
        '
        Me.btnBuscarArticuloFecha.Image = CType(resources.GetObject("btnBuscarArticuloFecha.Image"), System.Drawing.Image)
        Me.btnBuscarArticuloFecha.Location = New System.Drawing.Point(136, 2)
        Me.btnBuscarArticuloFecha.Name = "btnBuscarArticuloFecha"
        Me.btnBuscarArticuloFecha.Size = New System.Drawing.Size(31, 24)
        Me.btnBuscarArticuloFecha.TabIndex = 134
        Me.btnBuscarArticuloFecha.TabStop = False
        '
        'txtRefArticuloFecha
        '
        Me.txtRefArticuloFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefArticuloFecha.Location = New System.Drawing.Point(0, 4)
        Me.txtRefArticuloFecha.MaxLength = 50
        Me.txtRefArticuloFecha.Name = "txtRefArticuloFecha"
        Me.txtRefArticuloFecha.Size = New System.Drawing.Size(125, 21)
        Me.txtRefArticuloFecha.TabIndex = 0
        '
        'lbNomArticuloFecha
        '
        Me.lbNomArticuloFecha.BackColor = System.Drawing.SystemColors.Info
        Me.lbNomArticuloFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNomArticuloFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNomArticuloFecha.Location = New System.Drawing.Point(175, 4)
        Me.lbNomArticuloFecha.Name = "lbNomArticuloFecha"
        Me.lbNomArticuloFecha.Size = New System.Drawing.Size(506, 21)
        Me.lbNomArticuloFecha.TabIndex = 135
        Me.lbNomArticuloFecha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ckArticuloFecha
        '
        Me.ckArticuloFecha.AutoSize = True
        Me.ckArticuloFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckArticuloFecha.Location = New System.Drawing.Point(8, 203)
        Me.ckArticuloFecha.Name = "ckArticuloFecha"
        Me.ckArticuloFecha.Size = New System.Drawing.Size(69, 17)
        Me.ckArticuloFecha.TabIndex = 7
        Me.ckArticuloFecha.Text = "Artículo"
        '
        'pFechaCreacionFecha
        '
        Me.pFechaCreacionFecha.Controls.Add(Me.dtCreacionDesdeFecha)
        Me.pFechaCreacionFecha.Controls.Add(Me.Label20)
        Me.pFechaCreacionFecha.Controls.Add(Me.Label21)
        Me.pFechaCreacionFecha.Controls.Add(Me.dtCreacionHastaFecha)
        Me.pFechaCreacionFecha.Location = New System.Drawing.Point(142, 222)
        Me.pFechaCreacionFecha.Name = "pFechaCreacionFecha"
        Me.pFechaCreacionFecha.Size = New System.Drawing.Size(477, 26)
        Me.pFechaCreacionFecha.TabIndex = 8
        Me.pFechaCreacionFecha.Visible = False
        '
        'dtCreacionDesdeFecha
        '
        Me.dtCreacionDesdeFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtCreacionDesdeFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtCreacionDesdeFecha.Location = New System.Drawing.Point(59, 4)
        Me.dtCreacionDesdeFecha.Name = "dtCreacionDesdeFecha"
        Me.dtCreacionDesdeFecha.Size = New System.Drawing.Size(110, 21)
        Me.dtCreacionDesdeFecha.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(2, 7)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(52, 15)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Desde:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(167, 7)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(58, 15)
        Me.Label21.TabIndex = 167
        Me.Label21.Text = "Hasta:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtCreacionHastaFecha
        '
        Me.dtCreacionHastaFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtCreacionHastaFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtCreacionHastaFecha.Location = New System.Drawing.Point(230, 4)
        Me.dtCreacionHastaFecha.Name = "dtCreacionHastaFecha"
        Me.dtCreacionHastaFecha.Size = New System.Drawing.Size(110, 21)
        Me.dtCreacionHastaFecha.TabIndex = 1
        '
        'ckFechaCreacionFecha
        '
        Me.ckFechaCreacionFecha.AutoSize = True
        Me.ckFechaCreacionFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckFechaCreacionFecha.Location = New System.Drawing.Point(8, 230)
        Me.ckFechaCreacionFecha.Name = "ckFechaCreacionFecha"
        Me.ckFechaCreacionFecha.Size = New System.Drawing.Size(114, 17)
        Me.ckFechaCreacionFecha.TabIndex = 8
        Me.ckFechaCreacionFecha.Text = "Fecha Creación"
        '
        'btnGenerarListaFecha
        '
        Me.btnGenerarListaFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGenerarListaFecha.Image = CType(resources.GetObject("btnGenerarListaFecha.Image"), System.Drawing.Image)
        Me.btnGenerarListaFecha.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGenerarListaFecha.Location = New System.Drawing.Point(719, 274)
        Me.btnGenerarListaFecha.Name = "btnGenerarListaFecha"
        Me.btnGenerarListaFecha.Size = New System.Drawing.Size(143, 38)
        Me.btnGenerarListaFecha.TabIndex = 9
        Me.btnGenerarListaFecha.TabStop = False
        Me.btnGenerarListaFecha.Text = "Generar Lista"
        Me.btnGenerarListaFecha.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pMarcaFecha
        '
        Me.pMarcaFecha.Controls.Add(Me.lbRefMarcaFecha)
        Me.pMarcaFecha.Controls.Add(Me.btnBuscarMarcaFecha)
        Me.pMarcaFecha.Controls.Add(Me.lbMarcaFecha)
        Me.pMarcaFecha.Location = New System.Drawing.Point(142, 93)
        Me.pMarcaFecha.Name = "pMarcaFecha"
        Me.pMarcaFecha.Size = New System.Drawing.Size(730, 23)
        Me.pMarcaFecha.TabIndex = 286
        Me.pMarcaFecha.Visible = False
        '
        'lbRefMarcaFecha
        '
        Me.lbRefMarcaFecha.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefMarcaFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefMarcaFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefMarcaFecha.Location = New System.Drawing.Point(0, 0)
        Me.lbRefMarcaFecha.Name = "lbRefMarcaFecha"
        Me.lbRefMarcaFecha.Size = New System.Drawing.Size(119, 21)
        Me.lbRefMarcaFecha.TabIndex = 276
        Me.lbRefMarcaFecha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarMarcaFecha
        '
        Me.btnBuscarMarcaFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarMarcaFecha.Image = CType(resources.GetObject("btnBuscarMarcaFecha.Image"), System.Drawing.Image)
        Me.btnBuscarMarcaFecha.Location = New System.Drawing.Point(689, 0)
        Me.btnBuscarMarcaFecha.Name = "btnBuscarMarcaFecha"
        Me.btnBuscarMarcaFecha.Size = New System.Drawing.Size(31, 21)
        Me.btnBuscarMarcaFecha.TabIndex = 266
        Me.btnBuscarMarcaFecha.TabStop = False
        '
        'lbMarcaFecha
        '
        Me.lbMarcaFecha.BackColor = System.Drawing.SystemColors.Info
        Me.lbMarcaFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMarcaFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMarcaFecha.Location = New System.Drawing.Point(126, 0)
        Me.lbMarcaFecha.Name = "lbMarcaFecha"
        Me.lbMarcaFecha.Size = New System.Drawing.Size(555, 21)
        Me.lbMarcaFecha.TabIndex = 275
        Me.lbMarcaFecha.Text = "<NINGUNA>"
        Me.lbMarcaFecha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pCalidadFecha
        '
        Me.pCalidadFecha.Controls.Add(Me.lbRefCalidadFecha)
        Me.pCalidadFecha.Controls.Add(Me.btnBuscarCalidadFecha)
        Me.pCalidadFecha.Controls.Add(Me.lbCalidadFecha)
        Me.pCalidadFecha.Location = New System.Drawing.Point(142, 119)
        Me.pCalidadFecha.Name = "pCalidadFecha"
        Me.pCalidadFecha.Size = New System.Drawing.Size(730, 23)
        Me.pCalidadFecha.TabIndex = 288
        Me.pCalidadFecha.Visible = False
        '
        'lbRefCalidadFecha
        '
        Me.lbRefCalidadFecha.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefCalidadFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefCalidadFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefCalidadFecha.Location = New System.Drawing.Point(0, 0)
        Me.lbRefCalidadFecha.Name = "lbRefCalidadFecha"
        Me.lbRefCalidadFecha.Size = New System.Drawing.Size(119, 21)
        Me.lbRefCalidadFecha.TabIndex = 278
        Me.lbRefCalidadFecha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarCalidadFecha
        '
        Me.btnBuscarCalidadFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCalidadFecha.Image = CType(resources.GetObject("btnBuscarCalidadFecha.Image"), System.Drawing.Image)
        Me.btnBuscarCalidadFecha.Location = New System.Drawing.Point(689, 0)
        Me.btnBuscarCalidadFecha.Name = "btnBuscarCalidadFecha"
        Me.btnBuscarCalidadFecha.Size = New System.Drawing.Size(31, 21)
        Me.btnBuscarCalidadFecha.TabIndex = 267
        Me.btnBuscarCalidadFecha.TabStop = False
        '
        'lbCalidadFecha
        '
        Me.lbCalidadFecha.BackColor = System.Drawing.SystemColors.Info
        Me.lbCalidadFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCalidadFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCalidadFecha.Location = New System.Drawing.Point(126, 0)
        Me.lbCalidadFecha.Name = "lbCalidadFecha"
        Me.lbCalidadFecha.Size = New System.Drawing.Size(555, 21)
        Me.lbCalidadFecha.TabIndex = 277
        Me.lbCalidadFecha.Text = "<NINGUNA>"
        Me.lbCalidadFecha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pTemporadaFecha
        '
        Me.pTemporadaFecha.Controls.Add(Me.lbRefTemporadaFecha)
        Me.pTemporadaFecha.Controls.Add(Me.btnBuscarTemporadaFecha)
        Me.pTemporadaFecha.Controls.Add(Me.lbTemporadaFecha)
        Me.pTemporadaFecha.Location = New System.Drawing.Point(142, 145)
        Me.pTemporadaFecha.Name = "pTemporadaFecha"
        Me.pTemporadaFecha.Size = New System.Drawing.Size(730, 23)
        Me.pTemporadaFecha.TabIndex = 289
        Me.pTemporadaFecha.Visible = False
        '
        'lbRefTemporadaFecha
        '
        Me.lbRefTemporadaFecha.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefTemporadaFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefTemporadaFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefTemporadaFecha.Location = New System.Drawing.Point(0, 0)
        Me.lbRefTemporadaFecha.Name = "lbRefTemporadaFecha"
        Me.lbRefTemporadaFecha.Size = New System.Drawing.Size(119, 21)
        Me.lbRefTemporadaFecha.TabIndex = 280
        Me.lbRefTemporadaFecha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarTemporadaFecha
        '
        Me.btnBuscarTemporadaFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarTemporadaFecha.Image = CType(resources.GetObject("btnBuscarTemporadaFecha.Image"), System.Drawing.Image)
        Me.btnBuscarTemporadaFecha.Location = New System.Drawing.Point(689, 0)
        Me.btnBuscarTemporadaFecha.Name = "btnBuscarTemporadaFecha"
        Me.btnBuscarTemporadaFecha.Size = New System.Drawing.Size(31, 21)
        Me.btnBuscarTemporadaFecha.TabIndex = 268
        Me.btnBuscarTemporadaFecha.TabStop = False
        '
        'lbTemporadaFecha
        '
        Me.lbTemporadaFecha.BackColor = System.Drawing.SystemColors.Info
        Me.lbTemporadaFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTemporadaFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTemporadaFecha.Location = New System.Drawing.Point(126, 0)
        Me.lbTemporadaFecha.Name = "lbTemporadaFecha"
        Me.lbTemporadaFecha.Size = New System.Drawing.Size(555, 21)
        Me.lbTemporadaFecha.TabIndex = 279
        Me.lbTemporadaFecha.Text = "<NINGUNA>"
        Me.lbTemporadaFecha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmMenu
        '
        Me.cmMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VerDetalleDeEntradasYSalidasToolStripMenuItem})
        Me.cmMenu.Name = "cmMenu"
        Me.cmMenu.Size = New System.Drawing.Size(244, 26)
        '
        'VerDetalleDeEntradasYSalidasToolStripMenuItem
        '
        Me.VerDetalleDeEntradasYSalidasToolStripMenuItem.Name = "VerDetalleDeEntradasYSalidasToolStripMenuItem"
        Me.VerDetalleDeEntradasYSalidasToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.VerDetalleDeEntradasYSalidasToolStripMenuItem.Text = "Ver Detalle de Entradas y Salidas"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = ">"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 45
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 220
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn4.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 110
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn5.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 110
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn6.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Stock Prep."
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.ToolTipText = "Stock en Preparación"
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn7.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn7.HeaderText = "Stock Reserv."
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.ToolTipText = "Stock Reservado"
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn8.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn8.HeaderText = "Stock Disp."
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.ToolTipText = "Stock Disponible"
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn9.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn9.HeaderText = "Stock Total"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.ToolTipText = "Stock Disponible"
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn10.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn10.HeaderText = ">"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 45
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn11.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 120
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn12.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 300
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn13.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn13.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 110
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn14.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn14.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 110
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn15.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn15.HeaderText = "Cant. Sal."
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.ToolTipText = "Cantidad Salidas"
        Me.DataGridViewTextBoxColumn15.Width = 80
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn16.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn16.HeaderText = "Cant. Ent."
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.ToolTipText = "Cantidad Entradas"
        Me.DataGridViewTextBoxColumn16.Width = 80
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn17.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn17.HeaderText = "Cant. Ent."
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.ToolTipText = "Cantidad Entradas"
        Me.DataGridViewTextBoxColumn17.Width = 80
        '
        'ckMinimos
        '
        Me.ckMinimos.AutoSize = True
        Me.ckMinimos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckMinimos.Location = New System.Drawing.Point(228, 256)
        Me.ckMinimos.Name = "ckMinimos"
        Me.ckMinimos.Size = New System.Drawing.Size(294, 17)
        Me.ckMinimos.TabIndex = 312
        Me.ckMinimos.Text = "Mostrar Sólo Articulos Con Stock Bajo Mínimos"
        '
        'cNArticulo
        '
        Me.cNArticulo.FillWeight = 60.0!
        Me.cNArticulo.HeaderText = ">"
        Me.cNArticulo.Name = "cNArticulo"
        Me.cNArticulo.ReadOnly = True
        Me.cNArticulo.Width = 45
        '
        'cReferenciaArticulo
        '
        Me.cReferenciaArticulo.FillWeight = 60.0!
        Me.cReferenciaArticulo.HeaderText = "Referencia"
        Me.cReferenciaArticulo.Name = "cReferenciaArticulo"
        Me.cReferenciaArticulo.ReadOnly = True
        Me.cReferenciaArticulo.Width = 120
        '
        'cNombreArticulo
        '
        Me.cNombreArticulo.FillWeight = 60.0!
        Me.cNombreArticulo.HeaderText = "Artículo"
        Me.cNombreArticulo.Name = "cNombreArticulo"
        Me.cNombreArticulo.ReadOnly = True
        Me.cNombreArticulo.Width = 220
        '
        'cColorArticulo
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.cColorArticulo.DefaultCellStyle = DataGridViewCellStyle20
        Me.cColorArticulo.FillWeight = 60.0!
        Me.cColorArticulo.HeaderText = "Color"
        Me.cColorArticulo.Name = "cColorArticulo"
        Me.cColorArticulo.ReadOnly = True
        Me.cColorArticulo.Width = 110
        '
        'cTallaArticulo
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cTallaArticulo.DefaultCellStyle = DataGridViewCellStyle21
        Me.cTallaArticulo.FillWeight = 60.0!
        Me.cTallaArticulo.HeaderText = "Talla"
        Me.cTallaArticulo.Name = "cTallaArticulo"
        Me.cTallaArticulo.ReadOnly = True
        Me.cTallaArticulo.Width = 110
        '
        'cStPrep
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cStPrep.DefaultCellStyle = DataGridViewCellStyle22
        Me.cStPrep.FillWeight = 60.0!
        Me.cStPrep.HeaderText = "Stock Prep."
        Me.cStPrep.Name = "cStPrep"
        Me.cStPrep.ReadOnly = True
        Me.cStPrep.ToolTipText = "Stock en Preparación"
        Me.cStPrep.Width = 80
        '
        'cStReserv
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cStReserv.DefaultCellStyle = DataGridViewCellStyle23
        Me.cStReserv.FillWeight = 60.0!
        Me.cStReserv.HeaderText = "Stock Reserv."
        Me.cStReserv.Name = "cStReserv"
        Me.cStReserv.ReadOnly = True
        Me.cStReserv.ToolTipText = "Stock Reservado"
        Me.cStReserv.Width = 80
        '
        'cStDisp
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cStDisp.DefaultCellStyle = DataGridViewCellStyle24
        Me.cStDisp.FillWeight = 60.0!
        Me.cStDisp.HeaderText = "Stock Disp."
        Me.cStDisp.Name = "cStDisp"
        Me.cStDisp.ReadOnly = True
        Me.cStDisp.ToolTipText = "Stock Disponible"
        Me.cStDisp.Width = 80
        '
        'cMinimo
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cMinimo.DefaultCellStyle = DataGridViewCellStyle25
        Me.cMinimo.HeaderText = "Stock. Min."
        Me.cMinimo.Name = "cMinimo"
        Me.cMinimo.ReadOnly = True
        Me.cMinimo.Width = 80
        '
        'cStTotal
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cStTotal.DefaultCellStyle = DataGridViewCellStyle26
        Me.cStTotal.HeaderText = "Stock Total"
        Me.cStTotal.Name = "cStTotal"
        Me.cStTotal.ReadOnly = True
        Me.cStTotal.Width = 80
        '
        'frmListadoStock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1205, 755)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "frmListadoStock"
        Me.Text = "Listado de Stock"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PanelFamilia.ResumeLayout(False)
        Me.PanelFamilia.PerformLayout()
        Me.PanelSubfamilia.ResumeLayout(False)
        Me.PanelAlmacenesUbicacion.ResumeLayout(False)
        Me.PanelAlmacenesUbicacion.PerformLayout()
        Me.PanelUbicacion.ResumeLayout(False)
        Me.PanelUbicacion.PerformLayout()
        Me.PanelCategoria.ResumeLayout(False)
        Me.PanelArticulo.ResumeLayout(False)
        Me.PanelArticulo.PerformLayout()
        Me.PanelFecha.ResumeLayout(False)
        Me.PanelMarca.ResumeLayout(False)
        Me.PanelCalidad.ResumeLayout(False)
        Me.PanelTemporada.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.TablaArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.TablaArticulosFecha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pStockAFecha.ResumeLayout(False)
        Me.pFamiliaFecha.ResumeLayout(False)
        Me.pFamiliaFecha.PerformLayout()
        Me.pSubFamiliaFecha.ResumeLayout(False)
        Me.pUbicacionFecha.ResumeLayout(False)
        Me.pUbicacionFecha.PerformLayout()
        Me.PanelUbicacionFechas.ResumeLayout(False)
        Me.PanelUbicacionFechas.PerformLayout()
        Me.pCategoriaFecha.ResumeLayout(False)
        Me.pArticuloFecha.ResumeLayout(False)
        Me.pArticuloFecha.PerformLayout()
        Me.pFechaCreacionFecha.ResumeLayout(False)
        Me.pMarcaFecha.ResumeLayout(False)
        Me.pCalidadFecha.ResumeLayout(False)
        Me.pTemporadaFecha.ResumeLayout(False)
        Me.cmMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
