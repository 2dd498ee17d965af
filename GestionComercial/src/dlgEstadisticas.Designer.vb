<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgEstadisticas
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgEstadisticas))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton
        Me.chNombreBen = New System.Windows.Forms.TabControl
        Me.tArticulos = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.TablaArt = New System.Windows.Forms.ListView
        Me.cNArticulo = New System.Windows.Forms.ColumnHeader
        Me.cRef = New System.Windows.Forms.ColumnHeader
        Me.cRefFab = New System.Windows.Forms.ColumnHeader
        Me.cArticulo = New System.Windows.Forms.ColumnHeader
        Me.cTalla = New System.Windows.Forms.ColumnHeader
        Me.cColor = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader43 = New System.Windows.Forms.ColumnHeader
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lbTotalBenef = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbTotalImp = New System.Windows.Forms.Label
        Me.lbTotalCant = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Button4 = New System.Windows.Forms.Button
        Me.txtFamilia = New System.Windows.Forms.TextBox
        Me.chFamilia = New System.Windows.Forms.CheckBox
        Me.lblNombre = New System.Windows.Forms.Label
        Me.lbColor = New System.Windows.Forms.Label
        Me.cbColores = New System.Windows.Forms.ComboBox
        Me.lbTalla = New System.Windows.Forms.Label
        Me.cbTallas = New System.Windows.Forms.ComboBox
        Me.btnBuscar = New System.Windows.Forms.Button
        Me.txtArticulo = New System.Windows.Forms.TextBox
        Me.chNombre = New System.Windows.Forms.CheckBox
        Me.dtDesde = New System.Windows.Forms.DateTimePicker
        Me.dtHasta = New System.Windows.Forms.DateTimePicker
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.chTallasColores = New System.Windows.Forms.CheckBox
        Me.chFecha = New System.Windows.Forms.CheckBox
        Me.btnVerPedido = New System.Windows.Forms.Button
        Me.tArtPedidos = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.TablaArt6 = New System.Windows.Forms.ListView
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader
        Me.cRefFab2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader44 = New System.Windows.Forms.ColumnHeader
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.lbTotalBenef2 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lbTotalImp6 = New System.Windows.Forms.Label
        Me.lbTotalCant6 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.btnBuscarCliente3 = New System.Windows.Forms.Button
        Me.txtNombre3 = New System.Windows.Forms.TextBox
        Me.chCliente3 = New System.Windows.Forms.CheckBox
        Me.lbColor6 = New System.Windows.Forms.Label
        Me.cbColores6 = New System.Windows.Forms.ComboBox
        Me.lbTalla6 = New System.Windows.Forms.Label
        Me.cbTallas6 = New System.Windows.Forms.ComboBox
        Me.btnBuscar6 = New System.Windows.Forms.Button
        Me.txtArticulo6 = New System.Windows.Forms.TextBox
        Me.chNombre6 = New System.Windows.Forms.CheckBox
        Me.dtDesde6 = New System.Windows.Forms.DateTimePicker
        Me.dtHasta6 = New System.Windows.Forms.DateTimePicker
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.chTallasColores6 = New System.Windows.Forms.CheckBox
        Me.chFecha6 = New System.Windows.Forms.CheckBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.tConsumosMat = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TablaMat = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lbCant = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnBuscarMateria = New System.Windows.Forms.Button
        Me.txtMateria = New System.Windows.Forms.TextBox
        Me.chMateria = New System.Windows.Forms.CheckBox
        Me.dtFechaIni = New System.Windows.Forms.DateTimePicker
        Me.dtFechaFin = New System.Windows.Forms.DateTimePicker
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.chFechasMat = New System.Windows.Forms.CheckBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.tConsumosArt = New System.Windows.Forms.TabPage
        Me.lstConsumos = New System.Windows.Forms.ListView
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Label35 = New System.Windows.Forms.Label
        Me.lbTotal = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.btnBuscarCli = New System.Windows.Forms.Button
        Me.cbProvincia = New System.Windows.Forms.ComboBox
        Me.lbProvincia = New System.Windows.Forms.Label
        Me.lbPais = New System.Windows.Forms.Label
        Me.lbPoblacion = New System.Windows.Forms.Label
        Me.cbPais = New System.Windows.Forms.ComboBox
        Me.cbPoblacion = New System.Windows.Forms.ComboBox
        Me.chPoblacion = New System.Windows.Forms.CheckBox
        Me.chDetalleCliente = New System.Windows.Forms.CheckBox
        Me.txtNombre = New System.Windows.Forms.TextBox
        Me.chRepresentante = New System.Windows.Forms.CheckBox
        Me.btnBuscarRepresentante = New System.Windows.Forms.Button
        Me.txtRepresentante = New System.Windows.Forms.TextBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.btnFiltrar = New System.Windows.Forms.Button
        Me.btnBuscarArt = New System.Windows.Forms.Button
        Me.txtNombreArt = New System.Windows.Forms.TextBox
        Me.chNombreArt = New System.Windows.Forms.CheckBox
        Me.chFechaInicio = New System.Windows.Forms.CheckBox
        Me.dtHasta2 = New System.Windows.Forms.DateTimePicker
        Me.Label26 = New System.Windows.Forms.Label
        Me.dtDesde2 = New System.Windows.Forms.DateTimePicker
        Me.Label33 = New System.Windows.Forms.Label
        Me.tVentasArt = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Tabla2 = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader45 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader46 = New System.Windows.Forms.ColumnHeader
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lbTotalBenef3 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.lbTotalImp2 = New System.Windows.Forms.Label
        Me.lbTotalCant2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.lstResumenMeses = New System.Windows.Forms.ListView
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.lbAño = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.lbTotalImp3 = New System.Windows.Forms.Label
        Me.lbCant3 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.udMes = New System.Windows.Forms.NumericUpDown
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.udAño = New System.Windows.Forms.NumericUpDown
        Me.lbColor2 = New System.Windows.Forms.Label
        Me.cbColores2 = New System.Windows.Forms.ComboBox
        Me.lbTalla2 = New System.Windows.Forms.Label
        Me.cbTallas2 = New System.Windows.Forms.ComboBox
        Me.btnBuscar2 = New System.Windows.Forms.Button
        Me.txtArticulo2 = New System.Windows.Forms.TextBox
        Me.chNombre2 = New System.Windows.Forms.CheckBox
        Me.chTallasColores2 = New System.Windows.Forms.CheckBox
        Me.btnFiltrar2 = New System.Windows.Forms.Button
        Me.tVentasCli = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Tabla3 = New System.Windows.Forms.ListView
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.lbTotalIva = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.lbTotalBase = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.lbTotalFactura = New System.Windows.Forms.Label
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.btnBuscarCliente = New System.Windows.Forms.Button
        Me.chSubagente = New System.Windows.Forms.CheckBox
        Me.btnSubagente = New System.Windows.Forms.Button
        Me.txtSubagente = New System.Windows.Forms.TextBox
        Me.udMes2 = New System.Windows.Forms.NumericUpDown
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.udAño2 = New System.Windows.Forms.NumericUpDown
        Me.cbProvincia2 = New System.Windows.Forms.ComboBox
        Me.lbProvincia2 = New System.Windows.Forms.Label
        Me.lbPais2 = New System.Windows.Forms.Label
        Me.lbPoblacion2 = New System.Windows.Forms.Label
        Me.cbPais2 = New System.Windows.Forms.ComboBox
        Me.cbPoblacion2 = New System.Windows.Forms.ComboBox
        Me.chPoblacion2 = New System.Windows.Forms.CheckBox
        Me.txtNombre2 = New System.Windows.Forms.TextBox
        Me.chRepresentante2 = New System.Windows.Forms.CheckBox
        Me.btnBuscarRepresentante2 = New System.Windows.Forms.Button
        Me.txtRepresentante2 = New System.Windows.Forms.TextBox
        Me.chCliente2 = New System.Windows.Forms.CheckBox
        Me.btnFiltrar5 = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.TablaResumen2 = New System.Windows.Forms.ListView
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.lbAño2 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.lbTotIva2 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.lbTotImp2 = New System.Windows.Forms.Label
        Me.lbTotBase2 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.tFabricacion = New System.Windows.Forms.TabPage
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.TablaFab = New System.Windows.Forms.ListView
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader38 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader41 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader42 = New System.Windows.Forms.ColumnHeader
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.lbTotalImpFab = New System.Windows.Forms.Label
        Me.lbTotalCantFab = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.lbColorFab = New System.Windows.Forms.Label
        Me.cbColoresFab = New System.Windows.Forms.ComboBox
        Me.lbTallaFab = New System.Windows.Forms.Label
        Me.cbTallasFab = New System.Windows.Forms.ComboBox
        Me.btnBuscarFab = New System.Windows.Forms.Button
        Me.txtArticuloFab = New System.Windows.Forms.TextBox
        Me.chNombreFab = New System.Windows.Forms.CheckBox
        Me.dtDesdeFab = New System.Windows.Forms.DateTimePicker
        Me.dtHastaFab = New System.Windows.Forms.DateTimePicker
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.chTallasColoresFab = New System.Windows.Forms.CheckBox
        Me.chFechaFab = New System.Windows.Forms.CheckBox
        Me.btnVerFab = New System.Windows.Forms.Button
        Me.tBeneficio = New System.Windows.Forms.TabPage
        Me.TablaBen = New System.Windows.Forms.ListView
        Me.ColumnHeader47 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader48 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader58 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader49 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader50 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader51 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader52 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader54 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader53 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader55 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader56 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader57 = New System.Windows.Forms.ColumnHeader
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.lbBenefTotal = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.lbImpTotalVenta = New System.Windows.Forms.Label
        Me.lbTotalImpCompra = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.dtHastaBen = New System.Windows.Forms.DateTimePicker
        Me.dtDesdeBen = New System.Windows.Forms.DateTimePicker
        Me.Label38 = New System.Windows.Forms.Label
        Me.cbColoresBen = New System.Windows.Forms.ComboBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.cbTallasBen = New System.Windows.Forms.ComboBox
        Me.btnBuscarBen = New System.Windows.Forms.Button
        Me.txtArticuloBen = New System.Windows.Forms.TextBox
        Me.chNombreB = New System.Windows.Forms.CheckBox
        Me.chTallasColoresBen = New System.Windows.Forms.CheckBox
        Me.chFechaBen = New System.Windows.Forms.CheckBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.pFechasBen = New System.Windows.Forms.Panel
        Me.ToolStrip1.SuspendLayout()
        Me.chNombreBen.SuspendLayout()
        Me.tArticulos.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.tArtPedidos.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.tConsumosMat.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.tConsumosArt.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.tVentasArt.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.udMes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udAño, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tVentasCli.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel15.SuspendLayout()
        CType(Me.udMes2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udAño2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.tFabricacion.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.tBeneficio.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.pFechasBen.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnImprimir})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(990, 25)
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
        'btnImprimir
        '
        Me.btnImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimir.ToolTipText = "Imprimir"
        '
        'chNombreBen
        '
        Me.chNombreBen.Controls.Add(Me.tArticulos)
        Me.chNombreBen.Controls.Add(Me.tArtPedidos)
        Me.chNombreBen.Controls.Add(Me.tConsumosMat)
        Me.chNombreBen.Controls.Add(Me.tConsumosArt)
        Me.chNombreBen.Controls.Add(Me.tVentasArt)
        Me.chNombreBen.Controls.Add(Me.tVentasCli)
        Me.chNombreBen.Controls.Add(Me.tFabricacion)
        Me.chNombreBen.Controls.Add(Me.tBeneficio)
        Me.chNombreBen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chNombreBen.Location = New System.Drawing.Point(0, 25)
        Me.chNombreBen.Name = "chNombreBen"
        Me.chNombreBen.SelectedIndex = 0
        Me.chNombreBen.Size = New System.Drawing.Size(990, 591)
        Me.chNombreBen.TabIndex = 4
        '
        'tArticulos
        '
        Me.tArticulos.Controls.Add(Me.GroupBox7)
        Me.tArticulos.Location = New System.Drawing.Point(4, 22)
        Me.tArticulos.Name = "tArticulos"
        Me.tArticulos.Padding = New System.Windows.Forms.Padding(3)
        Me.tArticulos.Size = New System.Drawing.Size(982, 565)
        Me.tArticulos.TabIndex = 0
        Me.tArticulos.Text = "Artículos"
        Me.tArticulos.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TablaArt)
        Me.GroupBox7.Controls.Add(Me.Panel1)
        Me.GroupBox7.Controls.Add(Me.Panel3)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox7.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(976, 559)
        Me.GroupBox7.TabIndex = 6
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Listado de Facturación de Articulos"
        '
        'TablaArt
        '
        Me.TablaArt.BackColor = System.Drawing.SystemColors.Info
        Me.TablaArt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaArt.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cNArticulo, Me.cRef, Me.cRefFab, Me.cArticulo, Me.cTalla, Me.cColor, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader43})
        Me.TablaArt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaArt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaArt.FullRowSelect = True
        Me.TablaArt.GridLines = True
        Me.TablaArt.HideSelection = False
        Me.TablaArt.Location = New System.Drawing.Point(3, 160)
        Me.TablaArt.MultiSelect = False
        Me.TablaArt.Name = "TablaArt"
        Me.TablaArt.Size = New System.Drawing.Size(970, 344)
        Me.TablaArt.TabIndex = 141
        Me.TablaArt.UseCompatibleStateImageBehavior = False
        Me.TablaArt.View = System.Windows.Forms.View.Details
        '
        'cNArticulo
        '
        Me.cNArticulo.Text = "Cód."
        '
        'cRef
        '
        Me.cRef.Text = "Ref."
        Me.cRef.Width = 80
        '
        'cRefFab
        '
        Me.cRefFab.Text = "Ref. Fab."
        Me.cRefFab.Width = 80
        '
        'cArticulo
        '
        Me.cArticulo.Text = "Articulo"
        Me.cArticulo.Width = 300
        '
        'cTalla
        '
        Me.cTalla.Text = "Talla"
        Me.cTalla.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cTalla.Width = 80
        '
        'cColor
        '
        Me.cColor.Text = "Color"
        Me.cColor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cColor.Width = 80
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Cant."
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader11.Width = 70
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Importe"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader12.Width = 80
        '
        'ColumnHeader43
        '
        Me.ColumnHeader43.Text = "Benef. (€)"
        Me.ColumnHeader43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader43.Width = 80
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lbTotalBenef)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.lbTotalImp)
        Me.Panel1.Controls.Add(Me.lbTotalCant)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(3, 504)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(970, 52)
        Me.Panel1.TabIndex = 144
        '
        'lbTotalBenef
        '
        Me.lbTotalBenef.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalBenef.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalBenef.Location = New System.Drawing.Point(825, 15)
        Me.lbTotalBenef.Name = "lbTotalBenef"
        Me.lbTotalBenef.Size = New System.Drawing.Size(97, 19)
        Me.lbTotalBenef.TabIndex = 5
        Me.lbTotalBenef.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(738, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Total Benef.:"
        '
        'lbTotalImp
        '
        Me.lbTotalImp.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalImp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalImp.Location = New System.Drawing.Point(635, 15)
        Me.lbTotalImp.Name = "lbTotalImp"
        Me.lbTotalImp.Size = New System.Drawing.Size(97, 19)
        Me.lbTotalImp.TabIndex = 3
        Me.lbTotalImp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalCant
        '
        Me.lbTotalCant.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalCant.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalCant.Location = New System.Drawing.Point(460, 15)
        Me.lbTotalCant.Name = "lbTotalCant"
        Me.lbTotalCant.Size = New System.Drawing.Size(88, 19)
        Me.lbTotalCant.TabIndex = 2
        Me.lbTotalCant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(558, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Total Imp.:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(379, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Total Cant.:"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Button4)
        Me.Panel3.Controls.Add(Me.txtFamilia)
        Me.Panel3.Controls.Add(Me.chFamilia)
        Me.Panel3.Controls.Add(Me.lblNombre)
        Me.Panel3.Controls.Add(Me.lbColor)
        Me.Panel3.Controls.Add(Me.cbColores)
        Me.Panel3.Controls.Add(Me.lbTalla)
        Me.Panel3.Controls.Add(Me.cbTallas)
        Me.Panel3.Controls.Add(Me.btnBuscar)
        Me.Panel3.Controls.Add(Me.txtArticulo)
        Me.Panel3.Controls.Add(Me.chNombre)
        Me.Panel3.Controls.Add(Me.dtDesde)
        Me.Panel3.Controls.Add(Me.dtHasta)
        Me.Panel3.Controls.Add(Me.Label42)
        Me.Panel3.Controls.Add(Me.Label43)
        Me.Panel3.Controls.Add(Me.chTallasColores)
        Me.Panel3.Controls.Add(Me.chFecha)
        Me.Panel3.Controls.Add(Me.btnVerPedido)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 17)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(970, 143)
        Me.Panel3.TabIndex = 143
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.White
        Me.Button4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(663, 65)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(27, 21)
        Me.Button4.TabIndex = 206
        Me.Button4.UseVisualStyleBackColor = False
        Me.Button4.Visible = False
        '
        'txtFamilia
        '
        Me.txtFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFamilia.Location = New System.Drawing.Point(165, 65)
        Me.txtFamilia.MaxLength = 150
        Me.txtFamilia.Name = "txtFamilia"
        Me.txtFamilia.Size = New System.Drawing.Size(492, 21)
        Me.txtFamilia.TabIndex = 205
        Me.txtFamilia.Visible = False
        '
        'chFamilia
        '
        Me.chFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFamilia.Location = New System.Drawing.Point(17, 68)
        Me.chFamilia.Name = "chFamilia"
        Me.chFamilia.Size = New System.Drawing.Size(76, 15)
        Me.chFamilia.TabIndex = 204
        Me.chFamilia.Text = "Familia"
        '
        'lblNombre
        '
        Me.lblNombre.BackColor = System.Drawing.SystemColors.Info
        Me.lblNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.Location = New System.Drawing.Point(232, 15)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(542, 21)
        Me.lblNombre.TabIndex = 203
        Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNombre.Visible = False
        '
        'lbColor
        '
        Me.lbColor.AutoSize = True
        Me.lbColor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbColor.Location = New System.Drawing.Point(309, 113)
        Me.lbColor.Name = "lbColor"
        Me.lbColor.Size = New System.Drawing.Size(47, 13)
        Me.lbColor.TabIndex = 202
        Me.lbColor.Text = "Color :"
        '
        'cbColores
        '
        Me.cbColores.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbColores.FormattingEnabled = True
        Me.cbColores.Location = New System.Drawing.Point(362, 110)
        Me.cbColores.Name = "cbColores"
        Me.cbColores.Size = New System.Drawing.Size(228, 21)
        Me.cbColores.TabIndex = 199
        '
        'lbTalla
        '
        Me.lbTalla.AutoSize = True
        Me.lbTalla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTalla.Location = New System.Drawing.Point(16, 113)
        Me.lbTalla.Name = "lbTalla"
        Me.lbTalla.Size = New System.Drawing.Size(43, 13)
        Me.lbTalla.TabIndex = 201
        Me.lbTalla.Text = "Talla :"
        '
        'cbTallas
        '
        Me.cbTallas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTallas.FormattingEnabled = True
        Me.cbTallas.Location = New System.Drawing.Point(65, 110)
        Me.cbTallas.Name = "cbTallas"
        Me.cbTallas.Size = New System.Drawing.Size(228, 21)
        Me.cbTallas.TabIndex = 198
        '
        'btnBuscar
        '
        Me.btnBuscar.BackColor = System.Drawing.Color.White
        Me.btnBuscar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.Location = New System.Drawing.Point(780, 15)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscar.TabIndex = 200
        Me.btnBuscar.UseVisualStyleBackColor = False
        Me.btnBuscar.Visible = False
        '
        'txtArticulo
        '
        Me.txtArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArticulo.Location = New System.Drawing.Point(165, 15)
        Me.txtArticulo.MaxLength = 150
        Me.txtArticulo.Name = "txtArticulo"
        Me.txtArticulo.Size = New System.Drawing.Size(61, 21)
        Me.txtArticulo.TabIndex = 196
        Me.txtArticulo.Visible = False
        '
        'chNombre
        '
        Me.chNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chNombre.Location = New System.Drawing.Point(17, 18)
        Me.chNombre.Name = "chNombre"
        Me.chNombre.Size = New System.Drawing.Size(142, 15)
        Me.chNombre.TabIndex = 197
        Me.chNombre.Text = "Nombre del artículo"
        '
        'dtDesde
        '
        Me.dtDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde.Location = New System.Drawing.Point(149, 40)
        Me.dtDesde.Name = "dtDesde"
        Me.dtDesde.Size = New System.Drawing.Size(93, 21)
        Me.dtDesde.TabIndex = 192
        Me.dtDesde.Visible = False
        '
        'dtHasta
        '
        Me.dtHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta.Location = New System.Drawing.Point(308, 40)
        Me.dtHasta.Name = "dtHasta"
        Me.dtHasta.Size = New System.Drawing.Size(93, 21)
        Me.dtHasta.TabIndex = 193
        Me.dtHasta.Visible = False
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(254, 45)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(48, 12)
        Me.Label42.TabIndex = 195
        Me.Label42.Text = "Hasta:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label42.Visible = False
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(87, 45)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(60, 12)
        Me.Label43.TabIndex = 194
        Me.Label43.Text = "Desde:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label43.Visible = False
        '
        'chTallasColores
        '
        Me.chTallasColores.AutoSize = True
        Me.chTallasColores.Location = New System.Drawing.Point(17, 90)
        Me.chTallasColores.Name = "chTallasColores"
        Me.chTallasColores.Size = New System.Drawing.Size(118, 17)
        Me.chTallasColores.TabIndex = 143
        Me.chTallasColores.Text = "Tallas y Colores"
        Me.chTallasColores.UseVisualStyleBackColor = True
        '
        'chFecha
        '
        Me.chFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFecha.Location = New System.Drawing.Point(17, 44)
        Me.chFecha.Name = "chFecha"
        Me.chFecha.Size = New System.Drawing.Size(68, 15)
        Me.chFecha.TabIndex = 132
        Me.chFecha.Text = "Fecha"
        '
        'btnVerPedido
        '
        Me.btnVerPedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerPedido.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerPedido.ImageIndex = 15
        Me.btnVerPedido.Location = New System.Drawing.Point(689, 100)
        Me.btnVerPedido.Name = "btnVerPedido"
        Me.btnVerPedido.Size = New System.Drawing.Size(118, 31)
        Me.btnVerPedido.TabIndex = 142
        Me.btnVerPedido.TabStop = False
        Me.btnVerPedido.Text = "Filtrar"
        '
        'tArtPedidos
        '
        Me.tArtPedidos.Controls.Add(Me.GroupBox8)
        Me.tArtPedidos.Location = New System.Drawing.Point(4, 22)
        Me.tArtPedidos.Name = "tArtPedidos"
        Me.tArtPedidos.Size = New System.Drawing.Size(982, 565)
        Me.tArtPedidos.TabIndex = 5
        Me.tArtPedidos.Text = "Articulos Pedidos"
        Me.tArtPedidos.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.TablaArt6)
        Me.GroupBox8.Controls.Add(Me.Panel16)
        Me.GroupBox8.Controls.Add(Me.Panel17)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox8.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(982, 565)
        Me.GroupBox8.TabIndex = 7
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Listado de Pedidos  de Articulos"
        '
        'TablaArt6
        '
        Me.TablaArt6.BackColor = System.Drawing.SystemColors.Info
        Me.TablaArt6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaArt6.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader24, Me.ColumnHeader25, Me.cRefFab2, Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader33, Me.ColumnHeader34, Me.ColumnHeader44})
        Me.TablaArt6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaArt6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaArt6.FullRowSelect = True
        Me.TablaArt6.GridLines = True
        Me.TablaArt6.HideSelection = False
        Me.TablaArt6.Location = New System.Drawing.Point(3, 166)
        Me.TablaArt6.MultiSelect = False
        Me.TablaArt6.Name = "TablaArt6"
        Me.TablaArt6.Size = New System.Drawing.Size(976, 338)
        Me.TablaArt6.TabIndex = 141
        Me.TablaArt6.UseCompatibleStateImageBehavior = False
        Me.TablaArt6.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "Cód."
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "Ref."
        Me.ColumnHeader25.Width = 70
        '
        'cRefFab2
        '
        Me.cRefFab2.Text = "Ref. Fab."
        Me.cRefFab2.Width = 80
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "Articulo"
        Me.ColumnHeader26.Width = 300
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "Talla"
        Me.ColumnHeader27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader27.Width = 80
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "Color"
        Me.ColumnHeader28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader28.Width = 80
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "Cant."
        Me.ColumnHeader33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader33.Width = 75
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "Importe"
        Me.ColumnHeader34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader34.Width = 90
        '
        'ColumnHeader44
        '
        Me.ColumnHeader44.Text = "Benef.(€)"
        Me.ColumnHeader44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader44.Width = 80
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.lbTotalBenef2)
        Me.Panel16.Controls.Add(Me.Label11)
        Me.Panel16.Controls.Add(Me.lbTotalImp6)
        Me.Panel16.Controls.Add(Me.lbTotalCant6)
        Me.Panel16.Controls.Add(Me.Label27)
        Me.Panel16.Controls.Add(Me.Label28)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel16.Location = New System.Drawing.Point(3, 504)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(976, 58)
        Me.Panel16.TabIndex = 144
        '
        'lbTotalBenef2
        '
        Me.lbTotalBenef2.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalBenef2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalBenef2.Location = New System.Drawing.Point(791, 22)
        Me.lbTotalBenef2.Name = "lbTotalBenef2"
        Me.lbTotalBenef2.Size = New System.Drawing.Size(97, 19)
        Me.lbTotalBenef2.TabIndex = 7
        Me.lbTotalBenef2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(704, 25)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(81, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Total Benef.:"
        '
        'lbTotalImp6
        '
        Me.lbTotalImp6.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalImp6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalImp6.Location = New System.Drawing.Point(601, 22)
        Me.lbTotalImp6.Name = "lbTotalImp6"
        Me.lbTotalImp6.Size = New System.Drawing.Size(97, 19)
        Me.lbTotalImp6.TabIndex = 3
        Me.lbTotalImp6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalCant6
        '
        Me.lbTotalCant6.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalCant6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalCant6.Location = New System.Drawing.Point(419, 22)
        Me.lbTotalCant6.Name = "lbTotalCant6"
        Me.lbTotalCant6.Size = New System.Drawing.Size(88, 19)
        Me.lbTotalCant6.TabIndex = 2
        Me.lbTotalCant6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(524, 25)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(71, 13)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "Total Imp.:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(338, 24)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(75, 13)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Total Cant.:"
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.btnBuscarCliente3)
        Me.Panel17.Controls.Add(Me.txtNombre3)
        Me.Panel17.Controls.Add(Me.chCliente3)
        Me.Panel17.Controls.Add(Me.lbColor6)
        Me.Panel17.Controls.Add(Me.cbColores6)
        Me.Panel17.Controls.Add(Me.lbTalla6)
        Me.Panel17.Controls.Add(Me.cbTallas6)
        Me.Panel17.Controls.Add(Me.btnBuscar6)
        Me.Panel17.Controls.Add(Me.txtArticulo6)
        Me.Panel17.Controls.Add(Me.chNombre6)
        Me.Panel17.Controls.Add(Me.dtDesde6)
        Me.Panel17.Controls.Add(Me.dtHasta6)
        Me.Panel17.Controls.Add(Me.Label31)
        Me.Panel17.Controls.Add(Me.Label32)
        Me.Panel17.Controls.Add(Me.chTallasColores6)
        Me.Panel17.Controls.Add(Me.chFecha6)
        Me.Panel17.Controls.Add(Me.Button5)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel17.Location = New System.Drawing.Point(3, 17)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(976, 149)
        Me.Panel17.TabIndex = 143
        '
        'btnBuscarCliente3
        '
        Me.btnBuscarCliente3.BackColor = System.Drawing.Color.White
        Me.btnBuscarCliente3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCliente3.Image = CType(resources.GetObject("btnBuscarCliente3.Image"), System.Drawing.Image)
        Me.btnBuscarCliente3.Location = New System.Drawing.Point(634, 39)
        Me.btnBuscarCliente3.Name = "btnBuscarCliente3"
        Me.btnBuscarCliente3.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarCliente3.TabIndex = 217
        Me.btnBuscarCliente3.UseVisualStyleBackColor = False
        Me.btnBuscarCliente3.Visible = False
        '
        'txtNombre3
        '
        Me.txtNombre3.Location = New System.Drawing.Point(165, 39)
        Me.txtNombre3.MaxLength = 150
        Me.txtNombre3.Name = "txtNombre3"
        Me.txtNombre3.Size = New System.Drawing.Size(463, 21)
        Me.txtNombre3.TabIndex = 216
        Me.txtNombre3.Visible = False
        '
        'chCliente3
        '
        Me.chCliente3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCliente3.Location = New System.Drawing.Point(12, 44)
        Me.chCliente3.Name = "chCliente3"
        Me.chCliente3.Size = New System.Drawing.Size(99, 15)
        Me.chCliente3.TabIndex = 215
        Me.chCliente3.Text = "Cliente"
        '
        'lbColor6
        '
        Me.lbColor6.AutoSize = True
        Me.lbColor6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbColor6.Location = New System.Drawing.Point(305, 115)
        Me.lbColor6.Name = "lbColor6"
        Me.lbColor6.Size = New System.Drawing.Size(47, 13)
        Me.lbColor6.TabIndex = 202
        Me.lbColor6.Text = "Color :"
        '
        'cbColores6
        '
        Me.cbColores6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbColores6.FormattingEnabled = True
        Me.cbColores6.Location = New System.Drawing.Point(358, 112)
        Me.cbColores6.Name = "cbColores6"
        Me.cbColores6.Size = New System.Drawing.Size(228, 21)
        Me.cbColores6.TabIndex = 199
        '
        'lbTalla6
        '
        Me.lbTalla6.AutoSize = True
        Me.lbTalla6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTalla6.Location = New System.Drawing.Point(12, 115)
        Me.lbTalla6.Name = "lbTalla6"
        Me.lbTalla6.Size = New System.Drawing.Size(43, 13)
        Me.lbTalla6.TabIndex = 201
        Me.lbTalla6.Text = "Talla :"
        '
        'cbTallas6
        '
        Me.cbTallas6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTallas6.FormattingEnabled = True
        Me.cbTallas6.Location = New System.Drawing.Point(61, 112)
        Me.cbTallas6.Name = "cbTallas6"
        Me.cbTallas6.Size = New System.Drawing.Size(228, 21)
        Me.cbTallas6.TabIndex = 198
        '
        'btnBuscar6
        '
        Me.btnBuscar6.BackColor = System.Drawing.Color.White
        Me.btnBuscar6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscar6.Image = CType(resources.GetObject("btnBuscar6.Image"), System.Drawing.Image)
        Me.btnBuscar6.Location = New System.Drawing.Point(780, 15)
        Me.btnBuscar6.Name = "btnBuscar6"
        Me.btnBuscar6.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscar6.TabIndex = 200
        Me.btnBuscar6.UseVisualStyleBackColor = False
        Me.btnBuscar6.Visible = False
        '
        'txtArticulo6
        '
        Me.txtArticulo6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArticulo6.Location = New System.Drawing.Point(165, 15)
        Me.txtArticulo6.MaxLength = 150
        Me.txtArticulo6.Name = "txtArticulo6"
        Me.txtArticulo6.Size = New System.Drawing.Size(609, 21)
        Me.txtArticulo6.TabIndex = 196
        Me.txtArticulo6.Visible = False
        '
        'chNombre6
        '
        Me.chNombre6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chNombre6.Location = New System.Drawing.Point(12, 19)
        Me.chNombre6.Name = "chNombre6"
        Me.chNombre6.Size = New System.Drawing.Size(142, 15)
        Me.chNombre6.TabIndex = 197
        Me.chNombre6.Text = "Nombre del artículo"
        '
        'dtDesde6
        '
        Me.dtDesde6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde6.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde6.Location = New System.Drawing.Point(217, 62)
        Me.dtDesde6.Name = "dtDesde6"
        Me.dtDesde6.Size = New System.Drawing.Size(93, 21)
        Me.dtDesde6.TabIndex = 192
        Me.dtDesde6.Visible = False
        '
        'dtHasta6
        '
        Me.dtHasta6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta6.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta6.Location = New System.Drawing.Point(376, 62)
        Me.dtHasta6.Name = "dtHasta6"
        Me.dtHasta6.Size = New System.Drawing.Size(93, 21)
        Me.dtHasta6.TabIndex = 193
        Me.dtHasta6.Visible = False
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(322, 67)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(48, 12)
        Me.Label31.TabIndex = 195
        Me.Label31.Text = "Hasta:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label31.Visible = False
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(155, 67)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(60, 12)
        Me.Label32.TabIndex = 194
        Me.Label32.Text = "Desde:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label32.Visible = False
        '
        'chTallasColores6
        '
        Me.chTallasColores6.AutoSize = True
        Me.chTallasColores6.Location = New System.Drawing.Point(12, 89)
        Me.chTallasColores6.Name = "chTallasColores6"
        Me.chTallasColores6.Size = New System.Drawing.Size(118, 17)
        Me.chTallasColores6.TabIndex = 143
        Me.chTallasColores6.Text = "Tallas y Colores"
        Me.chTallasColores6.UseVisualStyleBackColor = True
        '
        'chFecha6
        '
        Me.chFecha6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFecha6.Location = New System.Drawing.Point(12, 65)
        Me.chFecha6.Name = "chFecha6"
        Me.chFecha6.Size = New System.Drawing.Size(131, 18)
        Me.chFecha6.TabIndex = 132
        Me.chFecha6.Text = "Fecha Entrega"
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.ImageIndex = 15
        Me.Button5.Location = New System.Drawing.Point(689, 102)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(118, 31)
        Me.Button5.TabIndex = 142
        Me.Button5.TabStop = False
        Me.Button5.Text = "Filtrar"
        '
        'tConsumosMat
        '
        Me.tConsumosMat.Controls.Add(Me.GroupBox1)
        Me.tConsumosMat.Location = New System.Drawing.Point(4, 22)
        Me.tConsumosMat.Name = "tConsumosMat"
        Me.tConsumosMat.Size = New System.Drawing.Size(982, 565)
        Me.tConsumosMat.TabIndex = 1
        Me.tConsumosMat.Text = "Consumos de Mat. Primas"
        Me.tConsumosMat.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TablaMat)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(982, 565)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Listado de Consumos de Materias Primas"
        '
        'TablaMat
        '
        Me.TablaMat.BackColor = System.Drawing.SystemColors.Info
        Me.TablaMat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaMat.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader6})
        Me.TablaMat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaMat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaMat.FullRowSelect = True
        Me.TablaMat.GridLines = True
        Me.TablaMat.HideSelection = False
        Me.TablaMat.Location = New System.Drawing.Point(3, 106)
        Me.TablaMat.MultiSelect = False
        Me.TablaMat.Name = "TablaMat"
        Me.TablaMat.Size = New System.Drawing.Size(976, 421)
        Me.TablaMat.TabIndex = 141
        Me.TablaMat.UseCompatibleStateImageBehavior = False
        Me.TablaMat.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Cód."
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Materia Prima"
        Me.ColumnHeader3.Width = 500
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Cant."
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader6.Width = 100
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lbCant)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(3, 527)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(976, 35)
        Me.Panel2.TabIndex = 144
        '
        'lbCant
        '
        Me.lbCant.BackColor = System.Drawing.SystemColors.Info
        Me.lbCant.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCant.Location = New System.Drawing.Point(578, 9)
        Me.lbCant.Name = "lbCant"
        Me.lbCant.Size = New System.Drawing.Size(88, 19)
        Me.lbCant.TabIndex = 2
        Me.lbCant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(497, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Total Cant.:"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnBuscarMateria)
        Me.Panel4.Controls.Add(Me.txtMateria)
        Me.Panel4.Controls.Add(Me.chMateria)
        Me.Panel4.Controls.Add(Me.dtFechaIni)
        Me.Panel4.Controls.Add(Me.dtFechaFin)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.chFechasMat)
        Me.Panel4.Controls.Add(Me.Button2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(3, 17)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(976, 89)
        Me.Panel4.TabIndex = 143
        '
        'btnBuscarMateria
        '
        Me.btnBuscarMateria.BackColor = System.Drawing.Color.White
        Me.btnBuscarMateria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarMateria.Image = CType(resources.GetObject("btnBuscarMateria.Image"), System.Drawing.Image)
        Me.btnBuscarMateria.Location = New System.Drawing.Point(780, 15)
        Me.btnBuscarMateria.Name = "btnBuscarMateria"
        Me.btnBuscarMateria.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarMateria.TabIndex = 200
        Me.btnBuscarMateria.UseVisualStyleBackColor = False
        Me.btnBuscarMateria.Visible = False
        '
        'txtMateria
        '
        Me.txtMateria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMateria.Location = New System.Drawing.Point(182, 15)
        Me.txtMateria.MaxLength = 150
        Me.txtMateria.Name = "txtMateria"
        Me.txtMateria.Size = New System.Drawing.Size(592, 21)
        Me.txtMateria.TabIndex = 196
        Me.txtMateria.Visible = False
        '
        'chMateria
        '
        Me.chMateria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chMateria.Location = New System.Drawing.Point(17, 18)
        Me.chMateria.Name = "chMateria"
        Me.chMateria.Size = New System.Drawing.Size(159, 15)
        Me.chMateria.TabIndex = 197
        Me.chMateria.Text = "Nombre de la materia"
        '
        'dtFechaIni
        '
        Me.dtFechaIni.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaIni.Location = New System.Drawing.Point(241, 44)
        Me.dtFechaIni.Name = "dtFechaIni"
        Me.dtFechaIni.Size = New System.Drawing.Size(93, 21)
        Me.dtFechaIni.TabIndex = 192
        Me.dtFechaIni.Visible = False
        '
        'dtFechaFin
        '
        Me.dtFechaFin.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaFin.Location = New System.Drawing.Point(400, 44)
        Me.dtFechaFin.Name = "dtFechaFin"
        Me.dtFechaFin.Size = New System.Drawing.Size(93, 21)
        Me.dtFechaFin.TabIndex = 193
        Me.dtFechaFin.Visible = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(346, 49)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 12)
        Me.Label9.TabIndex = 195
        Me.Label9.Text = "Hasta:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.Visible = False
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(179, 49)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 12)
        Me.Label10.TabIndex = 194
        Me.Label10.Text = "Desde:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label10.Visible = False
        '
        'chFechasMat
        '
        Me.chFechasMat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFechasMat.Location = New System.Drawing.Point(17, 49)
        Me.chFechasMat.Name = "chFechasMat"
        Me.chFechasMat.Size = New System.Drawing.Size(141, 15)
        Me.chFechasMat.TabIndex = 132
        Me.chFechasMat.Text = "Entre las fechas"
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.ImageIndex = 15
        Me.Button2.Location = New System.Drawing.Point(689, 44)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(118, 31)
        Me.Button2.TabIndex = 142
        Me.Button2.TabStop = False
        Me.Button2.Text = "Filtrar"
        '
        'tConsumosArt
        '
        Me.tConsumosArt.Controls.Add(Me.lstConsumos)
        Me.tConsumosArt.Controls.Add(Me.Panel10)
        Me.tConsumosArt.Controls.Add(Me.Panel11)
        Me.tConsumosArt.Location = New System.Drawing.Point(4, 22)
        Me.tConsumosArt.Name = "tConsumosArt"
        Me.tConsumosArt.Size = New System.Drawing.Size(982, 565)
        Me.tConsumosArt.TabIndex = 3
        Me.tConsumosArt.Text = "Consumos Articulos"
        Me.tConsumosArt.UseVisualStyleBackColor = True
        '
        'lstConsumos
        '
        Me.lstConsumos.BackColor = System.Drawing.Color.White
        Me.lstConsumos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstConsumos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader32, Me.ColumnHeader35})
        Me.lstConsumos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstConsumos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstConsumos.FullRowSelect = True
        Me.lstConsumos.GridLines = True
        Me.lstConsumos.HideSelection = False
        Me.lstConsumos.Location = New System.Drawing.Point(0, 179)
        Me.lstConsumos.Name = "lstConsumos"
        Me.lstConsumos.Size = New System.Drawing.Size(982, 339)
        Me.lstConsumos.TabIndex = 11
        Me.lstConsumos.UseCompatibleStateImageBehavior = False
        Me.lstConsumos.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "Referencia"
        Me.ColumnHeader29.Width = 80
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "Cliente / Articulo"
        Me.ColumnHeader30.Width = 500
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "Talla"
        Me.ColumnHeader31.Width = 90
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "Color"
        Me.ColumnHeader32.Width = 100
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "Cantidad"
        Me.ColumnHeader35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader35.Width = 90
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label35)
        Me.Panel10.Controls.Add(Me.lbTotal)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel10.Location = New System.Drawing.Point(0, 518)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(982, 47)
        Me.Panel10.TabIndex = 12
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(666, 14)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(102, 15)
        Me.Label35.TabIndex = 157
        Me.Label35.Text = "Total Consumo :"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotal
        '
        Me.lbTotal.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotal.Location = New System.Drawing.Point(774, 11)
        Me.lbTotal.Name = "lbTotal"
        Me.lbTotal.Size = New System.Drawing.Size(89, 21)
        Me.lbTotal.TabIndex = 156
        Me.lbTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.btnBuscarCli)
        Me.Panel11.Controls.Add(Me.cbProvincia)
        Me.Panel11.Controls.Add(Me.lbProvincia)
        Me.Panel11.Controls.Add(Me.lbPais)
        Me.Panel11.Controls.Add(Me.lbPoblacion)
        Me.Panel11.Controls.Add(Me.cbPais)
        Me.Panel11.Controls.Add(Me.cbPoblacion)
        Me.Panel11.Controls.Add(Me.chPoblacion)
        Me.Panel11.Controls.Add(Me.chDetalleCliente)
        Me.Panel11.Controls.Add(Me.txtNombre)
        Me.Panel11.Controls.Add(Me.chRepresentante)
        Me.Panel11.Controls.Add(Me.btnBuscarRepresentante)
        Me.Panel11.Controls.Add(Me.txtRepresentante)
        Me.Panel11.Controls.Add(Me.CheckBox2)
        Me.Panel11.Controls.Add(Me.btnFiltrar)
        Me.Panel11.Controls.Add(Me.btnBuscarArt)
        Me.Panel11.Controls.Add(Me.txtNombreArt)
        Me.Panel11.Controls.Add(Me.chNombreArt)
        Me.Panel11.Controls.Add(Me.chFechaInicio)
        Me.Panel11.Controls.Add(Me.dtHasta2)
        Me.Panel11.Controls.Add(Me.Label26)
        Me.Panel11.Controls.Add(Me.dtDesde2)
        Me.Panel11.Controls.Add(Me.Label33)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(982, 179)
        Me.Panel11.TabIndex = 10
        '
        'btnBuscarCli
        '
        Me.btnBuscarCli.BackColor = System.Drawing.Color.White
        Me.btnBuscarCli.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCli.Image = CType(resources.GetObject("btnBuscarCli.Image"), System.Drawing.Image)
        Me.btnBuscarCli.Location = New System.Drawing.Point(602, 12)
        Me.btnBuscarCli.Name = "btnBuscarCli"
        Me.btnBuscarCli.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarCli.TabIndex = 218
        Me.btnBuscarCli.UseVisualStyleBackColor = False
        Me.btnBuscarCli.Visible = False
        '
        'cbProvincia
        '
        Me.cbProvincia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbProvincia.Location = New System.Drawing.Point(402, 38)
        Me.cbProvincia.Name = "cbProvincia"
        Me.cbProvincia.Size = New System.Drawing.Size(227, 21)
        Me.cbProvincia.TabIndex = 202
        Me.cbProvincia.Visible = False
        '
        'lbProvincia
        '
        Me.lbProvincia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProvincia.Location = New System.Drawing.Point(325, 41)
        Me.lbProvincia.Name = "lbProvincia"
        Me.lbProvincia.Size = New System.Drawing.Size(71, 15)
        Me.lbProvincia.TabIndex = 204
        Me.lbProvincia.Text = "Provincia:"
        Me.lbProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbProvincia.Visible = False
        '
        'lbPais
        '
        Me.lbPais.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPais.Location = New System.Drawing.Point(97, 41)
        Me.lbPais.Name = "lbPais"
        Me.lbPais.Size = New System.Drawing.Size(34, 15)
        Me.lbPais.TabIndex = 205
        Me.lbPais.Text = "País"
        Me.lbPais.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbPais.Visible = False
        '
        'lbPoblacion
        '
        Me.lbPoblacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPoblacion.Location = New System.Drawing.Point(68, 67)
        Me.lbPoblacion.Name = "lbPoblacion"
        Me.lbPoblacion.Size = New System.Drawing.Size(63, 15)
        Me.lbPoblacion.TabIndex = 206
        Me.lbPoblacion.Text = "Población"
        Me.lbPoblacion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbPoblacion.Visible = False
        '
        'cbPais
        '
        Me.cbPais.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPais.Location = New System.Drawing.Point(133, 38)
        Me.cbPais.Name = "cbPais"
        Me.cbPais.Size = New System.Drawing.Size(186, 21)
        Me.cbPais.TabIndex = 201
        Me.cbPais.Visible = False
        '
        'cbPoblacion
        '
        Me.cbPoblacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPoblacion.Location = New System.Drawing.Point(133, 65)
        Me.cbPoblacion.Name = "cbPoblacion"
        Me.cbPoblacion.Size = New System.Drawing.Size(496, 21)
        Me.cbPoblacion.TabIndex = 203
        Me.cbPoblacion.Visible = False
        '
        'chPoblacion
        '
        Me.chPoblacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chPoblacion.Location = New System.Drawing.Point(20, 41)
        Me.chPoblacion.Name = "chPoblacion"
        Me.chPoblacion.Size = New System.Drawing.Size(82, 15)
        Me.chPoblacion.TabIndex = 200
        Me.chPoblacion.Text = "Población"
        '
        'chDetalleCliente
        '
        Me.chDetalleCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chDetalleCliente.Location = New System.Drawing.Point(449, 143)
        Me.chDetalleCliente.Name = "chDetalleCliente"
        Me.chDetalleCliente.Size = New System.Drawing.Size(222, 20)
        Me.chDetalleCliente.TabIndex = 199
        Me.chDetalleCliente.Text = "Detalle por Cliente"
        '
        'txtNombre
        '
        Me.txtNombre.Location = New System.Drawing.Point(133, 12)
        Me.txtNombre.MaxLength = 150
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(463, 21)
        Me.txtNombre.TabIndex = 192
        Me.txtNombre.Visible = False
        '
        'chRepresentante
        '
        Me.chRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chRepresentante.Location = New System.Drawing.Point(20, 93)
        Me.chRepresentante.Name = "chRepresentante"
        Me.chRepresentante.Size = New System.Drawing.Size(111, 18)
        Me.chRepresentante.TabIndex = 188
        Me.chRepresentante.Text = "Representante"
        '
        'btnBuscarRepresentante
        '
        Me.btnBuscarRepresentante.BackColor = System.Drawing.Color.White
        Me.btnBuscarRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarRepresentante.Image = CType(resources.GetObject("btnBuscarRepresentante.Image"), System.Drawing.Image)
        Me.btnBuscarRepresentante.Location = New System.Drawing.Point(602, 92)
        Me.btnBuscarRepresentante.Name = "btnBuscarRepresentante"
        Me.btnBuscarRepresentante.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarRepresentante.TabIndex = 187
        Me.btnBuscarRepresentante.UseVisualStyleBackColor = False
        Me.btnBuscarRepresentante.Visible = False
        '
        'txtRepresentante
        '
        Me.txtRepresentante.Location = New System.Drawing.Point(133, 92)
        Me.txtRepresentante.MaxLength = 150
        Me.txtRepresentante.Name = "txtRepresentante"
        Me.txtRepresentante.Size = New System.Drawing.Size(463, 21)
        Me.txtRepresentante.TabIndex = 186
        Me.txtRepresentante.Visible = False
        '
        'CheckBox2
        '
        Me.CheckBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(20, 15)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(99, 15)
        Me.CheckBox2.TabIndex = 185
        Me.CheckBox2.Text = "Cliente"
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Location = New System.Drawing.Point(816, 118)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(107, 48)
        Me.btnFiltrar.TabIndex = 171
        Me.btnFiltrar.Text = "Filtrar"
        Me.btnFiltrar.UseVisualStyleBackColor = True
        '
        'btnBuscarArt
        '
        Me.btnBuscarArt.BackColor = System.Drawing.Color.White
        Me.btnBuscarArt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarArt.Image = CType(resources.GetObject("btnBuscarArt.Image"), System.Drawing.Image)
        Me.btnBuscarArt.Location = New System.Drawing.Point(783, 118)
        Me.btnBuscarArt.Name = "btnBuscarArt"
        Me.btnBuscarArt.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarArt.TabIndex = 170
        Me.btnBuscarArt.UseVisualStyleBackColor = False
        Me.btnBuscarArt.Visible = False
        '
        'txtNombreArt
        '
        Me.txtNombreArt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombreArt.Location = New System.Drawing.Point(168, 118)
        Me.txtNombreArt.MaxLength = 150
        Me.txtNombreArt.Name = "txtNombreArt"
        Me.txtNombreArt.Size = New System.Drawing.Size(600, 21)
        Me.txtNombreArt.TabIndex = 169
        Me.txtNombreArt.Visible = False
        '
        'chNombreArt
        '
        Me.chNombreArt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chNombreArt.Location = New System.Drawing.Point(20, 121)
        Me.chNombreArt.Name = "chNombreArt"
        Me.chNombreArt.Size = New System.Drawing.Size(142, 15)
        Me.chNombreArt.TabIndex = 168
        Me.chNombreArt.Text = "Nombre del artículo"
        '
        'chFechaInicio
        '
        Me.chFechaInicio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFechaInicio.Location = New System.Drawing.Point(20, 146)
        Me.chFechaInicio.Name = "chFechaInicio"
        Me.chFechaInicio.Size = New System.Drawing.Size(73, 15)
        Me.chFechaInicio.TabIndex = 156
        Me.chFechaInicio.Text = "Fecha"
        '
        'dtHasta2
        '
        Me.dtHasta2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta2.Location = New System.Drawing.Point(312, 143)
        Me.dtHasta2.Name = "dtHasta2"
        Me.dtHasta2.Size = New System.Drawing.Size(95, 21)
        Me.dtHasta2.TabIndex = 155
        Me.dtHasta2.Visible = False
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(258, 146)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(50, 15)
        Me.Label26.TabIndex = 154
        Me.Label26.Text = "Hasta:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label26.Visible = False
        '
        'dtDesde2
        '
        Me.dtDesde2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde2.Location = New System.Drawing.Point(159, 143)
        Me.dtDesde2.Name = "dtDesde2"
        Me.dtDesde2.Size = New System.Drawing.Size(95, 21)
        Me.dtDesde2.TabIndex = 153
        Me.dtDesde2.Visible = False
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(99, 147)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(50, 15)
        Me.Label33.TabIndex = 152
        Me.Label33.Text = "Desde:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label33.Visible = False
        '
        'tVentasArt
        '
        Me.tVentasArt.Controls.Add(Me.GroupBox2)
        Me.tVentasArt.Location = New System.Drawing.Point(4, 22)
        Me.tVentasArt.Name = "tVentasArt"
        Me.tVentasArt.Size = New System.Drawing.Size(982, 565)
        Me.tVentasArt.TabIndex = 2
        Me.tVentasArt.Text = "Ventas Articulos Mensuales"
        Me.tVentasArt.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Tabla2)
        Me.GroupBox2.Controls.Add(Me.Panel5)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.Panel6)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(982, 565)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Listado de Facturación Mensual de Articulos"
        '
        'Tabla2
        '
        Me.Tabla2.BackColor = System.Drawing.SystemColors.Info
        Me.Tabla2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabla2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader4, Me.ColumnHeader45, Me.ColumnHeader5, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader46})
        Me.Tabla2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla2.FullRowSelect = True
        Me.Tabla2.GridLines = True
        Me.Tabla2.HideSelection = False
        Me.Tabla2.Location = New System.Drawing.Point(3, 138)
        Me.Tabla2.MultiSelect = False
        Me.Tabla2.Name = "Tabla2"
        Me.Tabla2.Size = New System.Drawing.Size(976, 97)
        Me.Tabla2.TabIndex = 141
        Me.Tabla2.UseCompatibleStateImageBehavior = False
        Me.Tabla2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Cód."
        Me.ColumnHeader2.Width = 55
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Ref."
        Me.ColumnHeader4.Width = 70
        '
        'ColumnHeader45
        '
        Me.ColumnHeader45.Text = "Ref. Fab."
        Me.ColumnHeader45.Width = 80
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Articulo"
        Me.ColumnHeader5.Width = 300
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Talla"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 80
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Color"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader8.Width = 80
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Cant."
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader13.Width = 75
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Importe"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader14.Width = 85
        '
        'ColumnHeader46
        '
        Me.ColumnHeader46.Text = "Benef. (€)"
        Me.ColumnHeader46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader46.Width = 80
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.lbTotalBenef3)
        Me.Panel5.Controls.Add(Me.Label16)
        Me.Panel5.Controls.Add(Me.lbTotalImp2)
        Me.Panel5.Controls.Add(Me.lbTotalCant2)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(3, 235)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(976, 42)
        Me.Panel5.TabIndex = 144
        '
        'lbTotalBenef3
        '
        Me.lbTotalBenef3.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalBenef3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalBenef3.Location = New System.Drawing.Point(828, 11)
        Me.lbTotalBenef3.Name = "lbTotalBenef3"
        Me.lbTotalBenef3.Size = New System.Drawing.Size(97, 19)
        Me.lbTotalBenef3.TabIndex = 7
        Me.lbTotalBenef3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(741, 14)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(81, 13)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "Total Benef.:"
        '
        'lbTotalImp2
        '
        Me.lbTotalImp2.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalImp2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalImp2.Location = New System.Drawing.Point(636, 11)
        Me.lbTotalImp2.Name = "lbTotalImp2"
        Me.lbTotalImp2.Size = New System.Drawing.Size(97, 19)
        Me.lbTotalImp2.TabIndex = 3
        Me.lbTotalImp2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalCant2
        '
        Me.lbTotalCant2.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalCant2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalCant2.Location = New System.Drawing.Point(461, 12)
        Me.lbTotalCant2.Name = "lbTotalCant2"
        Me.lbTotalCant2.Size = New System.Drawing.Size(88, 19)
        Me.lbTotalCant2.TabIndex = 2
        Me.lbTotalCant2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(559, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Total Imp.:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(380, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Total Cant.:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button1)
        Me.GroupBox3.Controls.Add(Me.Panel8)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(3, 277)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(976, 285)
        Me.GroupBox3.TabIndex = 145
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Resumen de facturación mensual"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.ImageIndex = 15
        Me.Button1.Location = New System.Drawing.Point(482, 17)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(97, 44)
        Me.Button1.TabIndex = 148
        Me.Button1.TabStop = False
        Me.Button1.Text = "Imprimir Resumen"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.lstResumenMeses)
        Me.Panel8.Controls.Add(Me.Panel9)
        Me.Panel8.Controls.Add(Me.Panel7)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel8.Location = New System.Drawing.Point(3, 17)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(473, 265)
        Me.Panel8.TabIndex = 147
        '
        'lstResumenMeses
        '
        Me.lstResumenMeses.BackColor = System.Drawing.SystemColors.Info
        Me.lstResumenMeses.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstResumenMeses.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader20, Me.ColumnHeader18, Me.ColumnHeader19})
        Me.lstResumenMeses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstResumenMeses.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstResumenMeses.FullRowSelect = True
        Me.lstResumenMeses.GridLines = True
        Me.lstResumenMeses.HideSelection = False
        Me.lstResumenMeses.Location = New System.Drawing.Point(0, 26)
        Me.lstResumenMeses.MultiSelect = False
        Me.lstResumenMeses.Name = "lstResumenMeses"
        Me.lstResumenMeses.Size = New System.Drawing.Size(473, 197)
        Me.lstResumenMeses.TabIndex = 145
        Me.lstResumenMeses.UseCompatibleStateImageBehavior = False
        Me.lstResumenMeses.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Mes"
        Me.ColumnHeader20.Width = 150
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Cant."
        Me.ColumnHeader18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader18.Width = 85
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Importe"
        Me.ColumnHeader19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader19.Width = 85
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.lbAño)
        Me.Panel9.Controls.Add(Me.Label4)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(473, 26)
        Me.Panel9.TabIndex = 147
        '
        'lbAño
        '
        Me.lbAño.BackColor = System.Drawing.SystemColors.Info
        Me.lbAño.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbAño.Location = New System.Drawing.Point(51, 4)
        Me.lbAño.Name = "lbAño"
        Me.lbAño.Size = New System.Drawing.Size(88, 19)
        Me.lbAño.TabIndex = 4
        Me.lbAño.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Año"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.lbTotalImp3)
        Me.Panel7.Controls.Add(Me.lbCant3)
        Me.Panel7.Controls.Add(Me.Label12)
        Me.Panel7.Controls.Add(Me.Label13)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 223)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(473, 42)
        Me.Panel7.TabIndex = 146
        '
        'lbTotalImp3
        '
        Me.lbTotalImp3.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalImp3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalImp3.Location = New System.Drawing.Point(362, 14)
        Me.lbTotalImp3.Name = "lbTotalImp3"
        Me.lbTotalImp3.Size = New System.Drawing.Size(97, 19)
        Me.lbTotalImp3.TabIndex = 3
        Me.lbTotalImp3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbCant3
        '
        Me.lbCant3.BackColor = System.Drawing.SystemColors.Info
        Me.lbCant3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCant3.Location = New System.Drawing.Point(139, 15)
        Me.lbCant3.Name = "lbCant3"
        Me.lbCant3.Size = New System.Drawing.Size(88, 19)
        Me.lbCant3.TabIndex = 2
        Me.lbCant3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(285, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 13)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Total Imp.:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(58, 17)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(75, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Total Cant.:"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.udMes)
        Me.Panel6.Controls.Add(Me.Label22)
        Me.Panel6.Controls.Add(Me.Label23)
        Me.Panel6.Controls.Add(Me.udAño)
        Me.Panel6.Controls.Add(Me.lbColor2)
        Me.Panel6.Controls.Add(Me.cbColores2)
        Me.Panel6.Controls.Add(Me.lbTalla2)
        Me.Panel6.Controls.Add(Me.cbTallas2)
        Me.Panel6.Controls.Add(Me.btnBuscar2)
        Me.Panel6.Controls.Add(Me.txtArticulo2)
        Me.Panel6.Controls.Add(Me.chNombre2)
        Me.Panel6.Controls.Add(Me.chTallasColores2)
        Me.Panel6.Controls.Add(Me.btnFiltrar2)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(3, 17)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(976, 121)
        Me.Panel6.TabIndex = 143
        '
        'udMes
        '
        Me.udMes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udMes.Location = New System.Drawing.Point(60, 33)
        Me.udMes.Name = "udMes"
        Me.udMes.Size = New System.Drawing.Size(39, 21)
        Me.udMes.TabIndex = 203
        Me.udMes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(21, 33)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(36, 16)
        Me.Label22.TabIndex = 204
        Me.Label22.Text = "Mes:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(21, 6)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(36, 16)
        Me.Label23.TabIndex = 206
        Me.Label23.Text = "Año:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'udAño
        '
        Me.udAño.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udAño.Location = New System.Drawing.Point(60, 6)
        Me.udAño.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.udAño.Name = "udAño"
        Me.udAño.Size = New System.Drawing.Size(51, 21)
        Me.udAño.TabIndex = 205
        Me.udAño.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbColor2
        '
        Me.lbColor2.AutoSize = True
        Me.lbColor2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbColor2.Location = New System.Drawing.Point(465, 86)
        Me.lbColor2.Name = "lbColor2"
        Me.lbColor2.Size = New System.Drawing.Size(47, 13)
        Me.lbColor2.TabIndex = 202
        Me.lbColor2.Text = "Color :"
        '
        'cbColores2
        '
        Me.cbColores2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbColores2.FormattingEnabled = True
        Me.cbColores2.Location = New System.Drawing.Point(518, 83)
        Me.cbColores2.Name = "cbColores2"
        Me.cbColores2.Size = New System.Drawing.Size(228, 21)
        Me.cbColores2.TabIndex = 199
        '
        'lbTalla2
        '
        Me.lbTalla2.AutoSize = True
        Me.lbTalla2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTalla2.Location = New System.Drawing.Point(172, 86)
        Me.lbTalla2.Name = "lbTalla2"
        Me.lbTalla2.Size = New System.Drawing.Size(43, 13)
        Me.lbTalla2.TabIndex = 201
        Me.lbTalla2.Text = "Talla :"
        '
        'cbTallas2
        '
        Me.cbTallas2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTallas2.FormattingEnabled = True
        Me.cbTallas2.Location = New System.Drawing.Point(221, 83)
        Me.cbTallas2.Name = "cbTallas2"
        Me.cbTallas2.Size = New System.Drawing.Size(228, 21)
        Me.cbTallas2.TabIndex = 198
        '
        'btnBuscar2
        '
        Me.btnBuscar2.BackColor = System.Drawing.Color.White
        Me.btnBuscar2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscar2.Image = CType(resources.GetObject("btnBuscar2.Image"), System.Drawing.Image)
        Me.btnBuscar2.Location = New System.Drawing.Point(787, 56)
        Me.btnBuscar2.Name = "btnBuscar2"
        Me.btnBuscar2.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscar2.TabIndex = 200
        Me.btnBuscar2.UseVisualStyleBackColor = False
        Me.btnBuscar2.Visible = False
        '
        'txtArticulo2
        '
        Me.txtArticulo2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArticulo2.Location = New System.Drawing.Point(172, 56)
        Me.txtArticulo2.MaxLength = 150
        Me.txtArticulo2.Name = "txtArticulo2"
        Me.txtArticulo2.Size = New System.Drawing.Size(609, 21)
        Me.txtArticulo2.TabIndex = 196
        Me.txtArticulo2.Visible = False
        '
        'chNombre2
        '
        Me.chNombre2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chNombre2.Location = New System.Drawing.Point(24, 59)
        Me.chNombre2.Name = "chNombre2"
        Me.chNombre2.Size = New System.Drawing.Size(142, 15)
        Me.chNombre2.TabIndex = 197
        Me.chNombre2.Text = "Nombre del artículo"
        '
        'chTallasColores2
        '
        Me.chTallasColores2.AutoSize = True
        Me.chTallasColores2.Location = New System.Drawing.Point(24, 87)
        Me.chTallasColores2.Name = "chTallasColores2"
        Me.chTallasColores2.Size = New System.Drawing.Size(118, 17)
        Me.chTallasColores2.TabIndex = 143
        Me.chTallasColores2.Text = "Tallas y Colores"
        Me.chTallasColores2.UseVisualStyleBackColor = True
        '
        'btnFiltrar2
        '
        Me.btnFiltrar2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrar2.ImageIndex = 15
        Me.btnFiltrar2.Location = New System.Drawing.Point(787, 83)
        Me.btnFiltrar2.Name = "btnFiltrar2"
        Me.btnFiltrar2.Size = New System.Drawing.Size(118, 31)
        Me.btnFiltrar2.TabIndex = 142
        Me.btnFiltrar2.TabStop = False
        Me.btnFiltrar2.Text = "Filtrar"
        '
        'tVentasCli
        '
        Me.tVentasCli.Controls.Add(Me.GroupBox5)
        Me.tVentasCli.Controls.Add(Me.GroupBox4)
        Me.tVentasCli.Location = New System.Drawing.Point(4, 22)
        Me.tVentasCli.Name = "tVentasCli"
        Me.tVentasCli.Size = New System.Drawing.Size(982, 565)
        Me.tVentasCli.TabIndex = 4
        Me.tVentasCli.Text = "Ventas Mensuales Clientes"
        Me.tVentasCli.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Tabla3)
        Me.GroupBox5.Controls.Add(Me.GroupBox6)
        Me.GroupBox5.Controls.Add(Me.Panel15)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(982, 333)
        Me.GroupBox5.TabIndex = 147
        Me.GroupBox5.TabStop = False
        '
        'Tabla3
        '
        Me.Tabla3.BackColor = System.Drawing.Color.White
        Me.Tabla3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabla3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader17, Me.ColumnHeader21, Me.ColumnHeader16, Me.ColumnHeader22})
        Me.Tabla3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla3.FullRowSelect = True
        Me.Tabla3.GridLines = True
        Me.Tabla3.HideSelection = False
        Me.Tabla3.Location = New System.Drawing.Point(3, 201)
        Me.Tabla3.Name = "Tabla3"
        Me.Tabla3.Size = New System.Drawing.Size(976, 81)
        Me.Tabla3.TabIndex = 13
        Me.Tabla3.UseCompatibleStateImageBehavior = False
        Me.Tabla3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "Cliente "
        Me.ColumnHeader17.Width = 500
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Base Imp."
        Me.ColumnHeader21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader21.Width = 100
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Iva"
        Me.ColumnHeader16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader16.Width = 90
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Importe"
        Me.ColumnHeader22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader22.Width = 90
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.lbTotalIva)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.lbTotalBase)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.lbTotalFactura)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Location = New System.Drawing.Point(3, 282)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(976, 48)
        Me.GroupBox6.TabIndex = 14
        Me.GroupBox6.TabStop = False
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(412, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(71, 15)
        Me.Label19.TabIndex = 164
        Me.Label19.Text = "Total IVA:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalIva
        '
        Me.lbTotalIva.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalIva.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalIva.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalIva.Location = New System.Drawing.Point(489, 17)
        Me.lbTotalIva.Name = "lbTotalIva"
        Me.lbTotalIva.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalIva.TabIndex = 163
        Me.lbTotalIva.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(186, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(112, 15)
        Me.Label20.TabIndex = 162
        Me.Label20.Text = "Total Base Imp.:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalBase
        '
        Me.lbTotalBase.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalBase.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalBase.Location = New System.Drawing.Point(304, 17)
        Me.lbTotalBase.Name = "lbTotalBase"
        Me.lbTotalBase.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalBase.TabIndex = 161
        Me.lbTotalBase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(597, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(81, 15)
        Me.Label21.TabIndex = 160
        Me.Label21.Text = "Total Fras.:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalFactura
        '
        Me.lbTotalFactura.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalFactura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalFactura.Location = New System.Drawing.Point(681, 17)
        Me.lbTotalFactura.Name = "lbTotalFactura"
        Me.lbTotalFactura.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalFactura.TabIndex = 159
        Me.lbTotalFactura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.btnBuscarCliente)
        Me.Panel15.Controls.Add(Me.chSubagente)
        Me.Panel15.Controls.Add(Me.btnSubagente)
        Me.Panel15.Controls.Add(Me.txtSubagente)
        Me.Panel15.Controls.Add(Me.udMes2)
        Me.Panel15.Controls.Add(Me.Label24)
        Me.Panel15.Controls.Add(Me.Label25)
        Me.Panel15.Controls.Add(Me.udAño2)
        Me.Panel15.Controls.Add(Me.cbProvincia2)
        Me.Panel15.Controls.Add(Me.lbProvincia2)
        Me.Panel15.Controls.Add(Me.lbPais2)
        Me.Panel15.Controls.Add(Me.lbPoblacion2)
        Me.Panel15.Controls.Add(Me.cbPais2)
        Me.Panel15.Controls.Add(Me.cbPoblacion2)
        Me.Panel15.Controls.Add(Me.chPoblacion2)
        Me.Panel15.Controls.Add(Me.txtNombre2)
        Me.Panel15.Controls.Add(Me.chRepresentante2)
        Me.Panel15.Controls.Add(Me.btnBuscarRepresentante2)
        Me.Panel15.Controls.Add(Me.txtRepresentante2)
        Me.Panel15.Controls.Add(Me.chCliente2)
        Me.Panel15.Controls.Add(Me.btnFiltrar5)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(3, 17)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(976, 184)
        Me.Panel15.TabIndex = 12
        '
        'btnBuscarCliente
        '
        Me.btnBuscarCliente.BackColor = System.Drawing.Color.White
        Me.btnBuscarCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCliente.Image = CType(resources.GetObject("btnBuscarCliente.Image"), System.Drawing.Image)
        Me.btnBuscarCliente.Location = New System.Drawing.Point(593, 35)
        Me.btnBuscarCliente.Name = "btnBuscarCliente"
        Me.btnBuscarCliente.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarCliente.TabIndex = 214
        Me.btnBuscarCliente.UseVisualStyleBackColor = False
        Me.btnBuscarCliente.Visible = False
        '
        'chSubagente
        '
        Me.chSubagente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chSubagente.Location = New System.Drawing.Point(11, 144)
        Me.chSubagente.Name = "chSubagente"
        Me.chSubagente.Size = New System.Drawing.Size(111, 18)
        Me.chSubagente.TabIndex = 213
        Me.chSubagente.Text = "Subagente"
        '
        'btnSubagente
        '
        Me.btnSubagente.BackColor = System.Drawing.Color.White
        Me.btnSubagente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubagente.Image = CType(resources.GetObject("btnSubagente.Image"), System.Drawing.Image)
        Me.btnSubagente.Location = New System.Drawing.Point(593, 142)
        Me.btnSubagente.Name = "btnSubagente"
        Me.btnSubagente.Size = New System.Drawing.Size(27, 21)
        Me.btnSubagente.TabIndex = 212
        Me.btnSubagente.UseVisualStyleBackColor = False
        Me.btnSubagente.Visible = False
        '
        'txtSubagente
        '
        Me.txtSubagente.Location = New System.Drawing.Point(124, 142)
        Me.txtSubagente.MaxLength = 150
        Me.txtSubagente.Name = "txtSubagente"
        Me.txtSubagente.Size = New System.Drawing.Size(463, 21)
        Me.txtSubagente.TabIndex = 211
        Me.txtSubagente.Visible = False
        '
        'udMes2
        '
        Me.udMes2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udMes2.Location = New System.Drawing.Point(219, 8)
        Me.udMes2.Name = "udMes2"
        Me.udMes2.Size = New System.Drawing.Size(39, 21)
        Me.udMes2.TabIndex = 207
        Me.udMes2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(180, 8)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(36, 16)
        Me.Label24.TabIndex = 208
        Me.Label24.Text = "Mes:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(85, 8)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(36, 16)
        Me.Label25.TabIndex = 210
        Me.Label25.Text = "Año:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'udAño2
        '
        Me.udAño2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udAño2.Location = New System.Drawing.Point(124, 8)
        Me.udAño2.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.udAño2.Name = "udAño2"
        Me.udAño2.Size = New System.Drawing.Size(51, 21)
        Me.udAño2.TabIndex = 209
        Me.udAño2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbProvincia2
        '
        Me.cbProvincia2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbProvincia2.Location = New System.Drawing.Point(393, 61)
        Me.cbProvincia2.Name = "cbProvincia2"
        Me.cbProvincia2.Size = New System.Drawing.Size(227, 21)
        Me.cbProvincia2.TabIndex = 202
        Me.cbProvincia2.Visible = False
        '
        'lbProvincia2
        '
        Me.lbProvincia2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProvincia2.Location = New System.Drawing.Point(316, 64)
        Me.lbProvincia2.Name = "lbProvincia2"
        Me.lbProvincia2.Size = New System.Drawing.Size(71, 15)
        Me.lbProvincia2.TabIndex = 204
        Me.lbProvincia2.Text = "Provincia:"
        Me.lbProvincia2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbProvincia2.Visible = False
        '
        'lbPais2
        '
        Me.lbPais2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPais2.Location = New System.Drawing.Point(88, 64)
        Me.lbPais2.Name = "lbPais2"
        Me.lbPais2.Size = New System.Drawing.Size(34, 15)
        Me.lbPais2.TabIndex = 205
        Me.lbPais2.Text = "País"
        Me.lbPais2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbPais2.Visible = False
        '
        'lbPoblacion2
        '
        Me.lbPoblacion2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPoblacion2.Location = New System.Drawing.Point(61, 90)
        Me.lbPoblacion2.Name = "lbPoblacion2"
        Me.lbPoblacion2.Size = New System.Drawing.Size(61, 15)
        Me.lbPoblacion2.TabIndex = 206
        Me.lbPoblacion2.Text = "Población"
        Me.lbPoblacion2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbPoblacion2.Visible = False
        '
        'cbPais2
        '
        Me.cbPais2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPais2.Location = New System.Drawing.Point(124, 61)
        Me.cbPais2.Name = "cbPais2"
        Me.cbPais2.Size = New System.Drawing.Size(186, 21)
        Me.cbPais2.TabIndex = 201
        Me.cbPais2.Visible = False
        '
        'cbPoblacion2
        '
        Me.cbPoblacion2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPoblacion2.Location = New System.Drawing.Point(124, 88)
        Me.cbPoblacion2.Name = "cbPoblacion2"
        Me.cbPoblacion2.Size = New System.Drawing.Size(496, 21)
        Me.cbPoblacion2.TabIndex = 203
        Me.cbPoblacion2.Visible = False
        '
        'chPoblacion2
        '
        Me.chPoblacion2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chPoblacion2.Location = New System.Drawing.Point(11, 64)
        Me.chPoblacion2.Name = "chPoblacion2"
        Me.chPoblacion2.Size = New System.Drawing.Size(82, 15)
        Me.chPoblacion2.TabIndex = 200
        Me.chPoblacion2.Text = "Población"
        '
        'txtNombre2
        '
        Me.txtNombre2.Location = New System.Drawing.Point(124, 35)
        Me.txtNombre2.MaxLength = 150
        Me.txtNombre2.Name = "txtNombre2"
        Me.txtNombre2.Size = New System.Drawing.Size(463, 21)
        Me.txtNombre2.TabIndex = 192
        Me.txtNombre2.Visible = False
        '
        'chRepresentante2
        '
        Me.chRepresentante2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chRepresentante2.Location = New System.Drawing.Point(11, 116)
        Me.chRepresentante2.Name = "chRepresentante2"
        Me.chRepresentante2.Size = New System.Drawing.Size(111, 18)
        Me.chRepresentante2.TabIndex = 188
        Me.chRepresentante2.Text = "Representante"
        '
        'btnBuscarRepresentante2
        '
        Me.btnBuscarRepresentante2.BackColor = System.Drawing.Color.White
        Me.btnBuscarRepresentante2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarRepresentante2.Image = CType(resources.GetObject("btnBuscarRepresentante2.Image"), System.Drawing.Image)
        Me.btnBuscarRepresentante2.Location = New System.Drawing.Point(593, 115)
        Me.btnBuscarRepresentante2.Name = "btnBuscarRepresentante2"
        Me.btnBuscarRepresentante2.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarRepresentante2.TabIndex = 187
        Me.btnBuscarRepresentante2.UseVisualStyleBackColor = False
        Me.btnBuscarRepresentante2.Visible = False
        '
        'txtRepresentante2
        '
        Me.txtRepresentante2.Location = New System.Drawing.Point(124, 115)
        Me.txtRepresentante2.MaxLength = 150
        Me.txtRepresentante2.Name = "txtRepresentante2"
        Me.txtRepresentante2.Size = New System.Drawing.Size(463, 21)
        Me.txtRepresentante2.TabIndex = 186
        Me.txtRepresentante2.Visible = False
        '
        'chCliente2
        '
        Me.chCliente2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCliente2.Location = New System.Drawing.Point(11, 38)
        Me.chCliente2.Name = "chCliente2"
        Me.chCliente2.Size = New System.Drawing.Size(99, 15)
        Me.chCliente2.TabIndex = 185
        Me.chCliente2.Text = "Cliente"
        '
        'btnFiltrar5
        '
        Me.btnFiltrar5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar5.Location = New System.Drawing.Point(676, 115)
        Me.btnFiltrar5.Name = "btnFiltrar5"
        Me.btnFiltrar5.Size = New System.Drawing.Size(107, 48)
        Me.btnFiltrar5.TabIndex = 171
        Me.btnFiltrar5.Text = "Filtrar"
        Me.btnFiltrar5.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button3)
        Me.GroupBox4.Controls.Add(Me.Panel12)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(0, 333)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(982, 232)
        Me.GroupBox4.TabIndex = 146
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Resumen de facturación mensual"
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.ImageIndex = 15
        Me.Button3.Location = New System.Drawing.Point(596, 17)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(97, 44)
        Me.Button3.TabIndex = 148
        Me.Button3.TabStop = False
        Me.Button3.Text = "Imprimir Resumen"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.TablaResumen2)
        Me.Panel12.Controls.Add(Me.Panel13)
        Me.Panel12.Controls.Add(Me.Panel14)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel12.Location = New System.Drawing.Point(3, 17)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(591, 212)
        Me.Panel12.TabIndex = 147
        '
        'TablaResumen2
        '
        Me.TablaResumen2.BackColor = System.Drawing.SystemColors.Info
        Me.TablaResumen2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaResumen2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader15, Me.ColumnHeader23})
        Me.TablaResumen2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaResumen2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaResumen2.FullRowSelect = True
        Me.TablaResumen2.GridLines = True
        Me.TablaResumen2.HideSelection = False
        Me.TablaResumen2.Location = New System.Drawing.Point(0, 26)
        Me.TablaResumen2.MultiSelect = False
        Me.TablaResumen2.Name = "TablaResumen2"
        Me.TablaResumen2.Size = New System.Drawing.Size(591, 140)
        Me.TablaResumen2.TabIndex = 145
        Me.TablaResumen2.UseCompatibleStateImageBehavior = False
        Me.TablaResumen2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Mes"
        Me.ColumnHeader9.Width = 150
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Tot. Base"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader10.Width = 100
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Tot. Iva"
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader15.Width = 100
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "Tot. Imp"
        Me.ColumnHeader23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader23.Width = 100
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.lbAño2)
        Me.Panel13.Controls.Add(Me.Label14)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(0, 0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(591, 26)
        Me.Panel13.TabIndex = 147
        '
        'lbAño2
        '
        Me.lbAño2.BackColor = System.Drawing.SystemColors.Info
        Me.lbAño2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbAño2.Location = New System.Drawing.Point(51, 4)
        Me.lbAño2.Name = "lbAño2"
        Me.lbAño2.Size = New System.Drawing.Size(88, 19)
        Me.lbAño2.TabIndex = 4
        Me.lbAño2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(16, 7)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 13)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Año"
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.lbTotIva2)
        Me.Panel14.Controls.Add(Me.Label15)
        Me.Panel14.Controls.Add(Me.lbTotImp2)
        Me.Panel14.Controls.Add(Me.lbTotBase2)
        Me.Panel14.Controls.Add(Me.Label17)
        Me.Panel14.Controls.Add(Me.Label18)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel14.Location = New System.Drawing.Point(0, 166)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(591, 46)
        Me.Panel14.TabIndex = 146
        '
        'lbTotIva2
        '
        Me.lbTotIva2.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotIva2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotIva2.Location = New System.Drawing.Point(307, 15)
        Me.lbTotIva2.Name = "lbTotIva2"
        Me.lbTotIva2.Size = New System.Drawing.Size(88, 19)
        Me.lbTotIva2.TabIndex = 5
        Me.lbTotIva2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(238, 18)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(63, 13)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "Total Iva:"
        '
        'lbTotImp2
        '
        Me.lbTotImp2.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotImp2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotImp2.Location = New System.Drawing.Point(478, 14)
        Me.lbTotImp2.Name = "lbTotImp2"
        Me.lbTotImp2.Size = New System.Drawing.Size(97, 19)
        Me.lbTotImp2.TabIndex = 3
        Me.lbTotImp2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotBase2
        '
        Me.lbTotBase2.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotBase2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotBase2.Location = New System.Drawing.Point(144, 15)
        Me.lbTotBase2.Name = "lbTotBase2"
        Me.lbTotBase2.Size = New System.Drawing.Size(88, 19)
        Me.lbTotBase2.TabIndex = 2
        Me.lbTotBase2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(401, 17)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(71, 13)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Total Imp.:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(63, 17)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Total Base:"
        '
        'tFabricacion
        '
        Me.tFabricacion.Controls.Add(Me.GroupBox9)
        Me.tFabricacion.Location = New System.Drawing.Point(4, 22)
        Me.tFabricacion.Name = "tFabricacion"
        Me.tFabricacion.Size = New System.Drawing.Size(982, 565)
        Me.tFabricacion.TabIndex = 6
        Me.tFabricacion.Text = "Fabricación"
        Me.tFabricacion.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.TablaFab)
        Me.GroupBox9.Controls.Add(Me.Panel18)
        Me.GroupBox9.Controls.Add(Me.Panel19)
        Me.GroupBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox9.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(982, 565)
        Me.GroupBox9.TabIndex = 8
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Listado de Fabricación de Articulos"
        '
        'TablaFab
        '
        Me.TablaFab.BackColor = System.Drawing.SystemColors.Info
        Me.TablaFab.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaFab.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader36, Me.ColumnHeader37, Me.ColumnHeader38, Me.ColumnHeader39, Me.ColumnHeader40, Me.ColumnHeader41, Me.ColumnHeader42})
        Me.TablaFab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaFab.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaFab.FullRowSelect = True
        Me.TablaFab.GridLines = True
        Me.TablaFab.HideSelection = False
        Me.TablaFab.Location = New System.Drawing.Point(3, 136)
        Me.TablaFab.MultiSelect = False
        Me.TablaFab.Name = "TablaFab"
        Me.TablaFab.Size = New System.Drawing.Size(976, 368)
        Me.TablaFab.TabIndex = 141
        Me.TablaFab.UseCompatibleStateImageBehavior = False
        Me.TablaFab.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "Cód."
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "Ref."
        Me.ColumnHeader37.Width = 80
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "Articulo"
        Me.ColumnHeader38.Width = 350
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Text = "Talla"
        Me.ColumnHeader39.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader39.Width = 80
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = "Color"
        Me.ColumnHeader40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader40.Width = 80
        '
        'ColumnHeader41
        '
        Me.ColumnHeader41.Text = "Cant. Fabricar"
        Me.ColumnHeader41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader41.Width = 120
        '
        'ColumnHeader42
        '
        Me.ColumnHeader42.Text = "Cant. Fabricada"
        Me.ColumnHeader42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader42.Width = 120
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.lbTotalImpFab)
        Me.Panel18.Controls.Add(Me.lbTotalCantFab)
        Me.Panel18.Controls.Add(Me.Label36)
        Me.Panel18.Controls.Add(Me.Label37)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel18.Location = New System.Drawing.Point(3, 504)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(976, 58)
        Me.Panel18.TabIndex = 144
        '
        'lbTotalImpFab
        '
        Me.lbTotalImpFab.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalImpFab.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalImpFab.Location = New System.Drawing.Point(767, 15)
        Me.lbTotalImpFab.Name = "lbTotalImpFab"
        Me.lbTotalImpFab.Size = New System.Drawing.Size(127, 19)
        Me.lbTotalImpFab.TabIndex = 3
        Me.lbTotalImpFab.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalCantFab
        '
        Me.lbTotalCantFab.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalCantFab.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalCantFab.Location = New System.Drawing.Point(476, 15)
        Me.lbTotalCantFab.Name = "lbTotalCantFab"
        Me.lbTotalCantFab.Size = New System.Drawing.Size(125, 19)
        Me.lbTotalCantFab.TabIndex = 2
        Me.lbTotalCantFab.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(607, 18)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(154, 13)
        Me.Label36.TabIndex = 1
        Me.Label36.Text = "Total Cantidad Fabricada:"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(321, 18)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(149, 13)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "Total Cantidad Fabricar :"
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.lbColorFab)
        Me.Panel19.Controls.Add(Me.cbColoresFab)
        Me.Panel19.Controls.Add(Me.lbTallaFab)
        Me.Panel19.Controls.Add(Me.cbTallasFab)
        Me.Panel19.Controls.Add(Me.btnBuscarFab)
        Me.Panel19.Controls.Add(Me.txtArticuloFab)
        Me.Panel19.Controls.Add(Me.chNombreFab)
        Me.Panel19.Controls.Add(Me.dtDesdeFab)
        Me.Panel19.Controls.Add(Me.dtHastaFab)
        Me.Panel19.Controls.Add(Me.Label40)
        Me.Panel19.Controls.Add(Me.Label41)
        Me.Panel19.Controls.Add(Me.chTallasColoresFab)
        Me.Panel19.Controls.Add(Me.chFechaFab)
        Me.Panel19.Controls.Add(Me.btnVerFab)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel19.Location = New System.Drawing.Point(3, 17)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(976, 119)
        Me.Panel19.TabIndex = 143
        '
        'lbColorFab
        '
        Me.lbColorFab.AutoSize = True
        Me.lbColorFab.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbColorFab.Location = New System.Drawing.Point(310, 98)
        Me.lbColorFab.Name = "lbColorFab"
        Me.lbColorFab.Size = New System.Drawing.Size(47, 13)
        Me.lbColorFab.TabIndex = 202
        Me.lbColorFab.Text = "Color :"
        '
        'cbColoresFab
        '
        Me.cbColoresFab.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbColoresFab.FormattingEnabled = True
        Me.cbColoresFab.Location = New System.Drawing.Point(363, 95)
        Me.cbColoresFab.Name = "cbColoresFab"
        Me.cbColoresFab.Size = New System.Drawing.Size(228, 21)
        Me.cbColoresFab.TabIndex = 199
        '
        'lbTallaFab
        '
        Me.lbTallaFab.AutoSize = True
        Me.lbTallaFab.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTallaFab.Location = New System.Drawing.Point(17, 98)
        Me.lbTallaFab.Name = "lbTallaFab"
        Me.lbTallaFab.Size = New System.Drawing.Size(43, 13)
        Me.lbTallaFab.TabIndex = 201
        Me.lbTallaFab.Text = "Talla :"
        '
        'cbTallasFab
        '
        Me.cbTallasFab.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTallasFab.FormattingEnabled = True
        Me.cbTallasFab.Location = New System.Drawing.Point(66, 95)
        Me.cbTallasFab.Name = "cbTallasFab"
        Me.cbTallasFab.Size = New System.Drawing.Size(228, 21)
        Me.cbTallasFab.TabIndex = 198
        '
        'btnBuscarFab
        '
        Me.btnBuscarFab.BackColor = System.Drawing.Color.White
        Me.btnBuscarFab.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarFab.Image = CType(resources.GetObject("btnBuscarFab.Image"), System.Drawing.Image)
        Me.btnBuscarFab.Location = New System.Drawing.Point(780, 15)
        Me.btnBuscarFab.Name = "btnBuscarFab"
        Me.btnBuscarFab.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarFab.TabIndex = 200
        Me.btnBuscarFab.UseVisualStyleBackColor = False
        Me.btnBuscarFab.Visible = False
        '
        'txtArticuloFab
        '
        Me.txtArticuloFab.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArticuloFab.Location = New System.Drawing.Point(165, 15)
        Me.txtArticuloFab.MaxLength = 150
        Me.txtArticuloFab.Name = "txtArticuloFab"
        Me.txtArticuloFab.Size = New System.Drawing.Size(609, 21)
        Me.txtArticuloFab.TabIndex = 196
        Me.txtArticuloFab.Visible = False
        '
        'chNombreFab
        '
        Me.chNombreFab.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chNombreFab.Location = New System.Drawing.Point(17, 19)
        Me.chNombreFab.Name = "chNombreFab"
        Me.chNombreFab.Size = New System.Drawing.Size(142, 15)
        Me.chNombreFab.TabIndex = 197
        Me.chNombreFab.Text = "Nombre del artículo"
        '
        'dtDesdeFab
        '
        Me.dtDesdeFab.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesdeFab.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesdeFab.Location = New System.Drawing.Point(149, 45)
        Me.dtDesdeFab.Name = "dtDesdeFab"
        Me.dtDesdeFab.Size = New System.Drawing.Size(93, 21)
        Me.dtDesdeFab.TabIndex = 192
        Me.dtDesdeFab.Visible = False
        '
        'dtHastaFab
        '
        Me.dtHastaFab.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHastaFab.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHastaFab.Location = New System.Drawing.Point(308, 45)
        Me.dtHastaFab.Name = "dtHastaFab"
        Me.dtHastaFab.Size = New System.Drawing.Size(93, 21)
        Me.dtHastaFab.TabIndex = 193
        Me.dtHastaFab.Visible = False
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(254, 50)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(48, 12)
        Me.Label40.TabIndex = 195
        Me.Label40.Text = "Hasta:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label40.Visible = False
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(87, 50)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(60, 12)
        Me.Label41.TabIndex = 194
        Me.Label41.Text = "Desde:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label41.Visible = False
        '
        'chTallasColoresFab
        '
        Me.chTallasColoresFab.AutoSize = True
        Me.chTallasColoresFab.Location = New System.Drawing.Point(17, 74)
        Me.chTallasColoresFab.Name = "chTallasColoresFab"
        Me.chTallasColoresFab.Size = New System.Drawing.Size(118, 17)
        Me.chTallasColoresFab.TabIndex = 143
        Me.chTallasColoresFab.Text = "Tallas y Colores"
        Me.chTallasColoresFab.UseVisualStyleBackColor = True
        '
        'chFechaFab
        '
        Me.chFechaFab.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFechaFab.Location = New System.Drawing.Point(17, 49)
        Me.chFechaFab.Name = "chFechaFab"
        Me.chFechaFab.Size = New System.Drawing.Size(68, 15)
        Me.chFechaFab.TabIndex = 132
        Me.chFechaFab.Text = "Fecha"
        '
        'btnVerFab
        '
        Me.btnVerFab.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerFab.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerFab.ImageIndex = 15
        Me.btnVerFab.Location = New System.Drawing.Point(689, 82)
        Me.btnVerFab.Name = "btnVerFab"
        Me.btnVerFab.Size = New System.Drawing.Size(118, 31)
        Me.btnVerFab.TabIndex = 142
        Me.btnVerFab.TabStop = False
        Me.btnVerFab.Text = "Filtrar"
        '
        'tBeneficio
        '
        Me.tBeneficio.Controls.Add(Me.TablaBen)
        Me.tBeneficio.Controls.Add(Me.Panel20)
        Me.tBeneficio.Controls.Add(Me.Panel21)
        Me.tBeneficio.Location = New System.Drawing.Point(4, 22)
        Me.tBeneficio.Name = "tBeneficio"
        Me.tBeneficio.Size = New System.Drawing.Size(982, 565)
        Me.tBeneficio.TabIndex = 7
        Me.tBeneficio.Text = "Beneficio Articulos"
        Me.tBeneficio.UseVisualStyleBackColor = True
        '
        'TablaBen
        '
        Me.TablaBen.BackColor = System.Drawing.SystemColors.Info
        Me.TablaBen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaBen.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader47, Me.ColumnHeader48, Me.ColumnHeader58, Me.ColumnHeader49, Me.ColumnHeader50, Me.ColumnHeader51, Me.ColumnHeader52, Me.ColumnHeader54, Me.ColumnHeader53, Me.ColumnHeader55, Me.ColumnHeader56, Me.ColumnHeader57})
        Me.TablaBen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaBen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaBen.FullRowSelect = True
        Me.TablaBen.GridLines = True
        Me.TablaBen.HideSelection = False
        Me.TablaBen.Location = New System.Drawing.Point(0, 127)
        Me.TablaBen.MultiSelect = False
        Me.TablaBen.Name = "TablaBen"
        Me.TablaBen.Size = New System.Drawing.Size(982, 392)
        Me.TablaBen.TabIndex = 145
        Me.TablaBen.UseCompatibleStateImageBehavior = False
        Me.TablaBen.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader47
        '
        Me.ColumnHeader47.Text = "Cód."
        '
        'ColumnHeader48
        '
        Me.ColumnHeader48.Text = "Ref."
        Me.ColumnHeader48.Width = 80
        '
        'ColumnHeader58
        '
        Me.ColumnHeader58.Text = "Ref. Fab."
        Me.ColumnHeader58.Width = 80
        '
        'ColumnHeader49
        '
        Me.ColumnHeader49.Text = "Articulo"
        Me.ColumnHeader49.Width = 200
        '
        'ColumnHeader50
        '
        Me.ColumnHeader50.Text = "Talla"
        Me.ColumnHeader50.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader50.Width = 80
        '
        'ColumnHeader51
        '
        Me.ColumnHeader51.Text = "Color"
        Me.ColumnHeader51.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader51.Width = 80
        '
        'ColumnHeader52
        '
        Me.ColumnHeader52.Text = "C. Compra"
        Me.ColumnHeader52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader52.Width = 80
        '
        'ColumnHeader54
        '
        Me.ColumnHeader54.Text = "Imp.Compra"
        Me.ColumnHeader54.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader54.Width = 90
        '
        'ColumnHeader53
        '
        Me.ColumnHeader53.Text = "C. Venta"
        Me.ColumnHeader53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader53.Width = 75
        '
        'ColumnHeader55
        '
        Me.ColumnHeader55.Text = "Imp. Venta"
        Me.ColumnHeader55.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader55.Width = 90
        '
        'ColumnHeader56
        '
        Me.ColumnHeader56.Text = "Ben. €"
        Me.ColumnHeader56.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader56.Width = 90
        '
        'ColumnHeader57
        '
        Me.ColumnHeader57.Text = "Ben. %"
        Me.ColumnHeader57.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader57.Width = 80
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.lbBenefTotal)
        Me.Panel20.Controls.Add(Me.Label29)
        Me.Panel20.Controls.Add(Me.lbImpTotalVenta)
        Me.Panel20.Controls.Add(Me.lbTotalImpCompra)
        Me.Panel20.Controls.Add(Me.Label30)
        Me.Panel20.Controls.Add(Me.Label34)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel20.Location = New System.Drawing.Point(0, 519)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(982, 46)
        Me.Panel20.TabIndex = 147
        '
        'lbBenefTotal
        '
        Me.lbBenefTotal.BackColor = System.Drawing.SystemColors.Info
        Me.lbBenefTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbBenefTotal.Location = New System.Drawing.Point(847, 12)
        Me.lbBenefTotal.Name = "lbBenefTotal"
        Me.lbBenefTotal.Size = New System.Drawing.Size(127, 19)
        Me.lbBenefTotal.TabIndex = 5
        Me.lbBenefTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(741, 15)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(100, 13)
        Me.Label29.TabIndex = 4
        Me.Label29.Text = "Beneficio Total :"
        '
        'lbImpTotalVenta
        '
        Me.lbImpTotalVenta.BackColor = System.Drawing.SystemColors.Info
        Me.lbImpTotalVenta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImpTotalVenta.Location = New System.Drawing.Point(608, 12)
        Me.lbImpTotalVenta.Name = "lbImpTotalVenta"
        Me.lbImpTotalVenta.Size = New System.Drawing.Size(127, 19)
        Me.lbImpTotalVenta.TabIndex = 3
        Me.lbImpTotalVenta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalImpCompra
        '
        Me.lbTotalImpCompra.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalImpCompra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalImpCompra.Location = New System.Drawing.Point(340, 12)
        Me.lbTotalImpCompra.Name = "lbTotalImpCompra"
        Me.lbTotalImpCompra.Size = New System.Drawing.Size(125, 19)
        Me.lbTotalImpCompra.TabIndex = 2
        Me.lbTotalImpCompra.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(471, 15)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(131, 13)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "Importe Total Venta :"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(185, 15)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(144, 13)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "Importe Total Compra :"
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.pFechasBen)
        Me.Panel21.Controls.Add(Me.Label38)
        Me.Panel21.Controls.Add(Me.cbColoresBen)
        Me.Panel21.Controls.Add(Me.Label39)
        Me.Panel21.Controls.Add(Me.cbTallasBen)
        Me.Panel21.Controls.Add(Me.btnBuscarBen)
        Me.Panel21.Controls.Add(Me.txtArticuloBen)
        Me.Panel21.Controls.Add(Me.chNombreB)
        Me.Panel21.Controls.Add(Me.chTallasColoresBen)
        Me.Panel21.Controls.Add(Me.chFechaBen)
        Me.Panel21.Controls.Add(Me.Button7)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel21.Location = New System.Drawing.Point(0, 0)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(982, 127)
        Me.Panel21.TabIndex = 146
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(3, 6)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(60, 12)
        Me.Label45.TabIndex = 194
        Me.Label45.Text = "Desde:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(170, 6)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(48, 12)
        Me.Label44.TabIndex = 195
        Me.Label44.Text = "Hasta:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtHastaBen
        '
        Me.dtHastaBen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHastaBen.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHastaBen.Location = New System.Drawing.Point(224, 1)
        Me.dtHastaBen.Name = "dtHastaBen"
        Me.dtHastaBen.Size = New System.Drawing.Size(93, 21)
        Me.dtHastaBen.TabIndex = 193
        '
        'dtDesdeBen
        '
        Me.dtDesdeBen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesdeBen.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesdeBen.Location = New System.Drawing.Point(65, 1)
        Me.dtDesdeBen.Name = "dtDesdeBen"
        Me.dtDesdeBen.Size = New System.Drawing.Size(93, 21)
        Me.dtDesdeBen.TabIndex = 192
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(310, 90)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(47, 13)
        Me.Label38.TabIndex = 202
        Me.Label38.Text = "Color :"
        '
        'cbColoresBen
        '
        Me.cbColoresBen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbColoresBen.FormattingEnabled = True
        Me.cbColoresBen.Location = New System.Drawing.Point(363, 87)
        Me.cbColoresBen.Name = "cbColoresBen"
        Me.cbColoresBen.Size = New System.Drawing.Size(228, 21)
        Me.cbColoresBen.TabIndex = 199
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(17, 90)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(43, 13)
        Me.Label39.TabIndex = 201
        Me.Label39.Text = "Talla :"
        '
        'cbTallasBen
        '
        Me.cbTallasBen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTallasBen.FormattingEnabled = True
        Me.cbTallasBen.Location = New System.Drawing.Point(66, 87)
        Me.cbTallasBen.Name = "cbTallasBen"
        Me.cbTallasBen.Size = New System.Drawing.Size(228, 21)
        Me.cbTallasBen.TabIndex = 198
        '
        'btnBuscarBen
        '
        Me.btnBuscarBen.BackColor = System.Drawing.Color.White
        Me.btnBuscarBen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarBen.Image = CType(resources.GetObject("btnBuscarBen.Image"), System.Drawing.Image)
        Me.btnBuscarBen.Location = New System.Drawing.Point(780, 15)
        Me.btnBuscarBen.Name = "btnBuscarBen"
        Me.btnBuscarBen.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarBen.TabIndex = 200
        Me.btnBuscarBen.UseVisualStyleBackColor = False
        Me.btnBuscarBen.Visible = False
        '
        'txtArticuloBen
        '
        Me.txtArticuloBen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArticuloBen.Location = New System.Drawing.Point(165, 15)
        Me.txtArticuloBen.MaxLength = 150
        Me.txtArticuloBen.Name = "txtArticuloBen"
        Me.txtArticuloBen.Size = New System.Drawing.Size(609, 21)
        Me.txtArticuloBen.TabIndex = 196
        Me.txtArticuloBen.Visible = False
        '
        'chNombreB
        '
        Me.chNombreB.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chNombreB.Location = New System.Drawing.Point(17, 18)
        Me.chNombreB.Name = "chNombreB"
        Me.chNombreB.Size = New System.Drawing.Size(142, 15)
        Me.chNombreB.TabIndex = 197
        Me.chNombreB.Text = "Nombre del artículo"
        '
        'chTallasColoresBen
        '
        Me.chTallasColoresBen.AutoSize = True
        Me.chTallasColoresBen.Location = New System.Drawing.Point(17, 66)
        Me.chTallasColoresBen.Name = "chTallasColoresBen"
        Me.chTallasColoresBen.Size = New System.Drawing.Size(118, 17)
        Me.chTallasColoresBen.TabIndex = 143
        Me.chTallasColoresBen.Text = "Tallas y Colores"
        Me.chTallasColoresBen.UseVisualStyleBackColor = True
        '
        'chFechaBen
        '
        Me.chFechaBen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFechaBen.Location = New System.Drawing.Point(17, 45)
        Me.chFechaBen.Name = "chFechaBen"
        Me.chFechaBen.Size = New System.Drawing.Size(68, 15)
        Me.chFechaBen.TabIndex = 132
        Me.chFechaBen.Text = "Fecha"
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.ImageIndex = 15
        Me.Button7.Location = New System.Drawing.Point(689, 77)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(118, 31)
        Me.Button7.TabIndex = 142
        Me.Button7.TabStop = False
        Me.Button7.Text = "Filtrar"
        '
        'pFechasBen
        '
        Me.pFechasBen.Controls.Add(Me.Label45)
        Me.pFechasBen.Controls.Add(Me.Label44)
        Me.pFechasBen.Controls.Add(Me.dtHastaBen)
        Me.pFechasBen.Controls.Add(Me.dtDesdeBen)
        Me.pFechasBen.Location = New System.Drawing.Point(78, 40)
        Me.pFechasBen.Name = "pFechasBen"
        Me.pFechasBen.Size = New System.Drawing.Size(372, 28)
        Me.pFechasBen.TabIndex = 203
        Me.pFechasBen.Visible = False
        '
        'dlgEstadisticas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(990, 616)
        Me.ControlBox = False
        Me.Controls.Add(Me.chNombreBen)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "dlgEstadisticas"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Estadísticas"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.chNombreBen.ResumeLayout(False)
        Me.tArticulos.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.tArtPedidos.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.tConsumosMat.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.tConsumosArt.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.tVentasArt.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.udMes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udAño, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tVentasCli.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        CType(Me.udMes2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udAño2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.tFabricacion.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.tBeneficio.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.pFechasBen.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cRefFab As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader43 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lbTotalBenef As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cRefFab2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader44 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader45 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader46 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tFabricacion As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents ColumnHeader36 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader37 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader38 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader39 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader40 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader41 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader42 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents lbColorFab As System.Windows.Forms.Label
    Friend WithEvents lbTallaFab As System.Windows.Forms.Label
    Friend WithEvents btnVerFab As System.Windows.Forms.Button
    Friend WithEvents tBeneficio As System.Windows.Forms.TabPage
    Friend WithEvents ColumnHeader47 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader48 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader49 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader50 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader51 As System.Windows.Forms.ColumnHeader
End Class
