Partial Class frmContabilidad
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmContabilidad))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tabcontrol1 = New System.Windows.Forms.TabControl()
        Me.tpIngresos = New System.Windows.Forms.TabPage()
        Me.Tabla = New System.Windows.Forms.ListView()
        Me.cCodigo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cFecha = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cCliente = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cBaseImp = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cIVA = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cTotal = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lbTotalFacturasSeleccionadas = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lbTotalFacturas = New System.Windows.Forms.Label()
        Me.gbIngresos = New System.Windows.Forms.GroupBox()
        Me.chFecha = New System.Windows.Forms.CheckBox()
        Me.dtDesde = New System.Windows.Forms.DateTimePicker()
        Me.dtHasta = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnSeleccionarTodo1 = New System.Windows.Forms.Button()
        Me.btnDeseleccionarTodo1 = New System.Windows.Forms.Button()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Tabla2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cTipo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lbTotalCobrosSeleccionados = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbTotalCobros = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chFecha2 = New System.Windows.Forms.CheckBox()
        Me.dtDesde2 = New System.Windows.Forms.DateTimePicker()
        Me.dtHasta2 = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnSeleccionarTodo2 = New System.Windows.Forms.Button()
        Me.btnDeseleccionarTodo2 = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Tabla5 = New System.Windows.Forms.ListView()
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader30 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader31 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader32 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader33 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader34 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader35 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lbTotalDevolucionesSeleccionadas = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lbTotalDevoluciones = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chFecha5 = New System.Windows.Forms.CheckBox()
        Me.dtDesde5 = New System.Windows.Forms.DateTimePicker()
        Me.dtHasta5 = New System.Windows.Forms.DateTimePicker()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnSeleccionarTodo5 = New System.Windows.Forms.Button()
        Me.btnDeseleccionarTodo5 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Tabla3 = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lbTotalFacturasProveedorSeleccionadas = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lbTotalFacturasProveedor = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.chFecha3 = New System.Windows.Forms.CheckBox()
        Me.dtDesde3 = New System.Windows.Forms.DateTimePicker()
        Me.btnDeseleccionarTodo3 = New System.Windows.Forms.Button()
        Me.btnSeleccionarTodo3 = New System.Windows.Forms.Button()
        Me.dtHasta3 = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Tabla4 = New System.Windows.Forms.ListView()
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lbTotalPagosSeleccionados = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lbTotalPagos = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.chFecha4 = New System.Windows.Forms.CheckBox()
        Me.dtDesde4 = New System.Windows.Forms.DateTimePicker()
        Me.btnDeseleccionarTodo4 = New System.Windows.Forms.Button()
        Me.btnSeleccionarTodo4 = New System.Windows.Forms.Button()
        Me.dtHasta4 = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cbTraspaso = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnExaminar2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblRuta2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblFecha = New System.Windows.Forms.Label()
        Me.btnExaminar = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblRuta = New System.Windows.Forms.Label()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.sdGuardarFichero2 = New System.Windows.Forms.SaveFileDialog()
        Me.sdGuardarFichero = New System.Windows.Forms.SaveFileDialog()
        Me.ToolStrip1.SuspendLayout()
        Me.Tabcontrol1.SuspendLayout()
        Me.tpIngresos.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.gbIngresos.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1094, 25)
        Me.ToolStrip1.TabIndex = 1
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
        'Tabcontrol1
        '
        Me.Tabcontrol1.Controls.Add(Me.tpIngresos)
        Me.Tabcontrol1.Controls.Add(Me.TabPage1)
        Me.Tabcontrol1.Controls.Add(Me.TabPage4)
        Me.Tabcontrol1.Controls.Add(Me.TabPage2)
        Me.Tabcontrol1.Controls.Add(Me.TabPage3)
        Me.Tabcontrol1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabcontrol1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabcontrol1.Location = New System.Drawing.Point(0, 137)
        Me.Tabcontrol1.Name = "Tabcontrol1"
        Me.Tabcontrol1.SelectedIndex = 0
        Me.Tabcontrol1.Size = New System.Drawing.Size(1094, 506)
        Me.Tabcontrol1.TabIndex = 5
        '
        'tpIngresos
        '
        Me.tpIngresos.Controls.Add(Me.Tabla)
        Me.tpIngresos.Controls.Add(Me.GroupBox6)
        Me.tpIngresos.Controls.Add(Me.gbIngresos)
        Me.tpIngresos.Location = New System.Drawing.Point(4, 22)
        Me.tpIngresos.Name = "tpIngresos"
        Me.tpIngresos.Size = New System.Drawing.Size(1086, 480)
        Me.tpIngresos.TabIndex = 1
        Me.tpIngresos.Text = "Facturas no contabilizadas"
        Me.tpIngresos.UseVisualStyleBackColor = True
        '
        'Tabla
        '
        Me.Tabla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabla.CheckBoxes = True
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cCodigo, Me.cFecha, Me.cCliente, Me.cBaseImp, Me.cIVA, Me.cTotal})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla.FullRowSelect = True
        Me.Tabla.GridLines = True
        Me.Tabla.Location = New System.Drawing.Point(0, 50)
        Me.Tabla.MultiSelect = False
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(1086, 382)
        Me.Tabla.TabIndex = 0
        Me.Tabla.UseCompatibleStateImageBehavior = False
        Me.Tabla.View = System.Windows.Forms.View.Details
        '
        'cCodigo
        '
        Me.cCodigo.Text = "Nº Factura"
        Me.cCodigo.Width = 80
        '
        'cFecha
        '
        Me.cFecha.Text = "Fecha"
        Me.cFecha.Width = 82
        '
        'cCliente
        '
        Me.cCliente.Text = "Cliente"
        Me.cCliente.Width = 508
        '
        'cBaseImp
        '
        Me.cBaseImp.Text = "Base Imp."
        Me.cBaseImp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cBaseImp.Width = 95
        '
        'cIVA
        '
        Me.cIVA.Text = "Importe IVA"
        Me.cIVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cIVA.Width = 97
        '
        'cTotal
        '
        Me.cTotal.Text = "Total"
        Me.cTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cTotal.Width = 90
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.lbTotalFacturasSeleccionadas)
        Me.GroupBox6.Controls.Add(Me.Label16)
        Me.GroupBox6.Controls.Add(Me.lbTotalFacturas)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Location = New System.Drawing.Point(0, 432)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(1086, 48)
        Me.GroupBox6.TabIndex = 145
        Me.GroupBox6.TabStop = False
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(690, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(127, 15)
        Me.Label19.TabIndex = 166
        Me.Label19.Text = "Total Seleccionado:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalFacturasSeleccionadas
        '
        Me.lbTotalFacturasSeleccionadas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTotalFacturasSeleccionadas.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalFacturasSeleccionadas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalFacturasSeleccionadas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalFacturasSeleccionadas.Location = New System.Drawing.Point(823, 17)
        Me.lbTotalFacturasSeleccionadas.Name = "lbTotalFacturasSeleccionadas"
        Me.lbTotalFacturasSeleccionadas.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalFacturasSeleccionadas.TabIndex = 165
        Me.lbTotalFacturasSeleccionadas.Text = "0,00"
        Me.lbTotalFacturasSeleccionadas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(863, 20)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(112, 15)
        Me.Label16.TabIndex = 162
        Me.Label16.Text = "Total:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalFacturas
        '
        Me.lbTotalFacturas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTotalFacturas.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalFacturas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalFacturas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalFacturas.Location = New System.Drawing.Point(981, 17)
        Me.lbTotalFacturas.Name = "lbTotalFacturas"
        Me.lbTotalFacturas.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalFacturas.TabIndex = 161
        Me.lbTotalFacturas.Text = "0,00"
        Me.lbTotalFacturas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbIngresos
        '
        Me.gbIngresos.Controls.Add(Me.chFecha)
        Me.gbIngresos.Controls.Add(Me.dtDesde)
        Me.gbIngresos.Controls.Add(Me.dtHasta)
        Me.gbIngresos.Controls.Add(Me.Label4)
        Me.gbIngresos.Controls.Add(Me.Label5)
        Me.gbIngresos.Controls.Add(Me.btnSeleccionarTodo1)
        Me.gbIngresos.Controls.Add(Me.btnDeseleccionarTodo1)
        Me.gbIngresos.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbIngresos.Location = New System.Drawing.Point(0, 0)
        Me.gbIngresos.Name = "gbIngresos"
        Me.gbIngresos.Size = New System.Drawing.Size(1086, 50)
        Me.gbIngresos.TabIndex = 144
        Me.gbIngresos.TabStop = False
        Me.gbIngresos.Text = "Filtro"
        '
        'chFecha
        '
        Me.chFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFecha.Location = New System.Drawing.Point(15, 21)
        Me.chFecha.Name = "chFecha"
        Me.chFecha.Size = New System.Drawing.Size(69, 15)
        Me.chFecha.TabIndex = 0
        Me.chFecha.Text = "Fecha"
        '
        'dtDesde
        '
        Me.dtDesde.Checked = False
        Me.dtDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtDesde.Location = New System.Drawing.Point(156, 18)
        Me.dtDesde.Name = "dtDesde"
        Me.dtDesde.Size = New System.Drawing.Size(96, 21)
        Me.dtDesde.TabIndex = 1
        Me.dtDesde.Visible = False
        '
        'dtHasta
        '
        Me.dtHasta.Checked = False
        Me.dtHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtHasta.Location = New System.Drawing.Point(324, 18)
        Me.dtHasta.Name = "dtHasta"
        Me.dtHasta.Size = New System.Drawing.Size(96, 21)
        Me.dtHasta.TabIndex = 2
        Me.dtHasta.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(102, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 15)
        Me.Label4.TabIndex = 102
        Me.Label4.Text = "Desde:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label4.Visible = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(270, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 15)
        Me.Label5.TabIndex = 101
        Me.Label5.Text = "Hasta:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label5.Visible = False
        '
        'btnSeleccionarTodo1
        '
        Me.btnSeleccionarTodo1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSeleccionarTodo1.BackColor = System.Drawing.Color.White
        Me.btnSeleccionarTodo1.Image = CType(resources.GetObject("btnSeleccionarTodo1.Image"), System.Drawing.Image)
        Me.btnSeleccionarTodo1.Location = New System.Drawing.Point(1017, 15)
        Me.btnSeleccionarTodo1.Name = "btnSeleccionarTodo1"
        Me.btnSeleccionarTodo1.Size = New System.Drawing.Size(30, 27)
        Me.btnSeleccionarTodo1.TabIndex = 147
        Me.btnSeleccionarTodo1.TabStop = False
        Me.btnSeleccionarTodo1.UseVisualStyleBackColor = False
        '
        'btnDeseleccionarTodo1
        '
        Me.btnDeseleccionarTodo1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeseleccionarTodo1.BackColor = System.Drawing.Color.White
        Me.btnDeseleccionarTodo1.Image = CType(resources.GetObject("btnDeseleccionarTodo1.Image"), System.Drawing.Image)
        Me.btnDeseleccionarTodo1.Location = New System.Drawing.Point(1053, 15)
        Me.btnDeseleccionarTodo1.Name = "btnDeseleccionarTodo1"
        Me.btnDeseleccionarTodo1.Size = New System.Drawing.Size(30, 27)
        Me.btnDeseleccionarTodo1.TabIndex = 148
        Me.btnDeseleccionarTodo1.TabStop = False
        Me.btnDeseleccionarTodo1.UseVisualStyleBackColor = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Tabla2)
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(1090, 484)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "Cobros de Facturas"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Tabla2
        '
        Me.Tabla2.BackColor = System.Drawing.Color.White
        Me.Tabla2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabla2.CheckBoxes = True
        Me.Tabla2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader7, Me.ColumnHeader6, Me.ColumnHeader4, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader9, Me.ColumnHeader11, Me.ColumnHeader15, Me.cTipo})
        Me.Tabla2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla2.FullRowSelect = True
        Me.Tabla2.GridLines = True
        Me.Tabla2.Location = New System.Drawing.Point(0, 50)
        Me.Tabla2.MultiSelect = False
        Me.Tabla2.Name = "Tabla2"
        Me.Tabla2.Size = New System.Drawing.Size(1090, 386)
        Me.Tabla2.TabIndex = 150
        Me.Tabla2.UseCompatibleStateImageBehavior = False
        Me.Tabla2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Nº Factura"
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Cliente"
        Me.ColumnHeader7.Width = 200
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Forma Pago"
        Me.ColumnHeader6.Width = 164
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Clase"
        Me.ColumnHeader4.Width = 94
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Nº Vto."
        Me.ColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader1.Width = 61
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "F. Vto."
        Me.ColumnHeader2.Width = 82
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Total"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader9.Width = 80
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "F. Cobro"
        Me.ColumnHeader11.Width = 81
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Nº Docum."
        Me.ColumnHeader15.Width = 85
        '
        'cTipo
        '
        Me.cTipo.Text = "Tipo"
        Me.cTipo.Width = 80
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.lbTotalCobrosSeleccionados)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.lbTotalCobros)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox7.ForeColor = System.Drawing.Color.Black
        Me.GroupBox7.Location = New System.Drawing.Point(0, 436)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(1090, 48)
        Me.GroupBox7.TabIndex = 151
        Me.GroupBox7.TabStop = False
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(694, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(127, 15)
        Me.Label17.TabIndex = 164
        Me.Label17.Text = "Total Seleccionado:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalCobrosSeleccionados
        '
        Me.lbTotalCobrosSeleccionados.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTotalCobrosSeleccionados.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalCobrosSeleccionados.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalCobrosSeleccionados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalCobrosSeleccionados.Location = New System.Drawing.Point(827, 17)
        Me.lbTotalCobrosSeleccionados.Name = "lbTotalCobrosSeleccionados"
        Me.lbTotalCobrosSeleccionados.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalCobrosSeleccionados.TabIndex = 163
        Me.lbTotalCobrosSeleccionados.Text = "0,00"
        Me.lbTotalCobrosSeleccionados.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(931, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 15)
        Me.Label13.TabIndex = 162
        Me.Label13.Text = "Total:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalCobros
        '
        Me.lbTotalCobros.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTotalCobros.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalCobros.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalCobros.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalCobros.Location = New System.Drawing.Point(985, 17)
        Me.lbTotalCobros.Name = "lbTotalCobros"
        Me.lbTotalCobros.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalCobros.TabIndex = 161
        Me.lbTotalCobros.Text = "0,00"
        Me.lbTotalCobros.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chFecha2)
        Me.GroupBox3.Controls.Add(Me.dtDesde2)
        Me.GroupBox3.Controls.Add(Me.dtHasta2)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.btnSeleccionarTodo2)
        Me.GroupBox3.Controls.Add(Me.btnDeseleccionarTodo2)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1090, 50)
        Me.GroupBox3.TabIndex = 149
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Filtro"
        '
        'chFecha2
        '
        Me.chFecha2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFecha2.Location = New System.Drawing.Point(15, 21)
        Me.chFecha2.Name = "chFecha2"
        Me.chFecha2.Size = New System.Drawing.Size(69, 15)
        Me.chFecha2.TabIndex = 0
        Me.chFecha2.Text = "Fecha"
        '
        'dtDesde2
        '
        Me.dtDesde2.Checked = False
        Me.dtDesde2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtDesde2.Location = New System.Drawing.Point(156, 18)
        Me.dtDesde2.Name = "dtDesde2"
        Me.dtDesde2.Size = New System.Drawing.Size(96, 21)
        Me.dtDesde2.TabIndex = 1
        Me.dtDesde2.Visible = False
        '
        'dtHasta2
        '
        Me.dtHasta2.Checked = False
        Me.dtHasta2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtHasta2.Location = New System.Drawing.Point(324, 18)
        Me.dtHasta2.Name = "dtHasta2"
        Me.dtHasta2.Size = New System.Drawing.Size(96, 21)
        Me.dtHasta2.TabIndex = 2
        Me.dtHasta2.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(102, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 15)
        Me.Label2.TabIndex = 102
        Me.Label2.Text = "Desde:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label2.Visible = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(270, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 15)
        Me.Label3.TabIndex = 101
        Me.Label3.Text = "Hasta:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label3.Visible = False
        '
        'btnSeleccionarTodo2
        '
        Me.btnSeleccionarTodo2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSeleccionarTodo2.BackColor = System.Drawing.Color.White
        Me.btnSeleccionarTodo2.Image = CType(resources.GetObject("btnSeleccionarTodo2.Image"), System.Drawing.Image)
        Me.btnSeleccionarTodo2.Location = New System.Drawing.Point(1021, 15)
        Me.btnSeleccionarTodo2.Name = "btnSeleccionarTodo2"
        Me.btnSeleccionarTodo2.Size = New System.Drawing.Size(30, 27)
        Me.btnSeleccionarTodo2.TabIndex = 151
        Me.btnSeleccionarTodo2.TabStop = False
        Me.btnSeleccionarTodo2.UseVisualStyleBackColor = False
        '
        'btnDeseleccionarTodo2
        '
        Me.btnDeseleccionarTodo2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeseleccionarTodo2.BackColor = System.Drawing.Color.White
        Me.btnDeseleccionarTodo2.Image = CType(resources.GetObject("btnDeseleccionarTodo2.Image"), System.Drawing.Image)
        Me.btnDeseleccionarTodo2.Location = New System.Drawing.Point(1057, 15)
        Me.btnDeseleccionarTodo2.Name = "btnDeseleccionarTodo2"
        Me.btnDeseleccionarTodo2.Size = New System.Drawing.Size(30, 27)
        Me.btnDeseleccionarTodo2.TabIndex = 152
        Me.btnDeseleccionarTodo2.TabStop = False
        Me.btnDeseleccionarTodo2.UseVisualStyleBackColor = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Tabla5)
        Me.TabPage4.Controls.Add(Me.GroupBox8)
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1090, 484)
        Me.TabPage4.TabIndex = 5
        Me.TabPage4.Text = "Devoluciones"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Tabla5
        '
        Me.Tabla5.BackColor = System.Drawing.Color.White
        Me.Tabla5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabla5.CheckBoxes = True
        Me.Tabla5.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader32, Me.ColumnHeader33, Me.ColumnHeader34, Me.ColumnHeader35})
        Me.Tabla5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla5.FullRowSelect = True
        Me.Tabla5.GridLines = True
        Me.Tabla5.Location = New System.Drawing.Point(0, 50)
        Me.Tabla5.MultiSelect = False
        Me.Tabla5.Name = "Tabla5"
        Me.Tabla5.Size = New System.Drawing.Size(1094, 390)
        Me.Tabla5.TabIndex = 156
        Me.Tabla5.UseCompatibleStateImageBehavior = False
        Me.Tabla5.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "Nº Factura"
        Me.ColumnHeader26.Width = 80
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "Cliente"
        Me.ColumnHeader27.Width = 200
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "Forma Pago"
        Me.ColumnHeader28.Width = 164
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "Clase"
        Me.ColumnHeader29.Width = 94
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "Nº Vto."
        Me.ColumnHeader30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader30.Width = 61
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "F. Dev."
        Me.ColumnHeader31.Width = 82
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "Total"
        Me.ColumnHeader32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader32.Width = 80
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "F. Cobro"
        Me.ColumnHeader33.Width = 81
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "Nº Rm."
        Me.ColumnHeader34.Width = 70
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "Gasto"
        Me.ColumnHeader35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader35.Width = 70
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label23)
        Me.GroupBox8.Controls.Add(Me.lbTotalDevolucionesSeleccionadas)
        Me.GroupBox8.Controls.Add(Me.Label18)
        Me.GroupBox8.Controls.Add(Me.lbTotalDevoluciones)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox8.ForeColor = System.Drawing.Color.Black
        Me.GroupBox8.Location = New System.Drawing.Point(0, 440)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(1094, 48)
        Me.GroupBox8.TabIndex = 157
        Me.GroupBox8.TabStop = False
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(698, 20)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(127, 15)
        Me.Label23.TabIndex = 166
        Me.Label23.Text = "Total Seleccionado:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalDevolucionesSeleccionadas
        '
        Me.lbTotalDevolucionesSeleccionadas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTotalDevolucionesSeleccionadas.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalDevolucionesSeleccionadas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalDevolucionesSeleccionadas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalDevolucionesSeleccionadas.Location = New System.Drawing.Point(831, 17)
        Me.lbTotalDevolucionesSeleccionadas.Name = "lbTotalDevolucionesSeleccionadas"
        Me.lbTotalDevolucionesSeleccionadas.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalDevolucionesSeleccionadas.TabIndex = 165
        Me.lbTotalDevolucionesSeleccionadas.Text = "0,00"
        Me.lbTotalDevolucionesSeleccionadas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(935, 20)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 15)
        Me.Label18.TabIndex = 162
        Me.Label18.Text = "Total:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalDevoluciones
        '
        Me.lbTotalDevoluciones.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTotalDevoluciones.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalDevoluciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalDevoluciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalDevoluciones.Location = New System.Drawing.Point(989, 17)
        Me.lbTotalDevoluciones.Name = "lbTotalDevoluciones"
        Me.lbTotalDevoluciones.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalDevoluciones.TabIndex = 161
        Me.lbTotalDevoluciones.Text = "0,00"
        Me.lbTotalDevoluciones.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.chFecha5)
        Me.GroupBox1.Controls.Add(Me.dtDesde5)
        Me.GroupBox1.Controls.Add(Me.dtHasta5)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.btnSeleccionarTodo5)
        Me.GroupBox1.Controls.Add(Me.btnDeseleccionarTodo5)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1094, 50)
        Me.GroupBox1.TabIndex = 155
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filtro"
        '
        'chFecha5
        '
        Me.chFecha5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFecha5.Location = New System.Drawing.Point(15, 21)
        Me.chFecha5.Name = "chFecha5"
        Me.chFecha5.Size = New System.Drawing.Size(69, 15)
        Me.chFecha5.TabIndex = 0
        Me.chFecha5.Text = "Fecha"
        '
        'dtDesde5
        '
        Me.dtDesde5.Checked = False
        Me.dtDesde5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde5.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtDesde5.Location = New System.Drawing.Point(168, 18)
        Me.dtDesde5.Name = "dtDesde5"
        Me.dtDesde5.Size = New System.Drawing.Size(96, 21)
        Me.dtDesde5.TabIndex = 1
        Me.dtDesde5.Visible = False
        '
        'dtHasta5
        '
        Me.dtHasta5.Checked = False
        Me.dtHasta5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta5.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtHasta5.Location = New System.Drawing.Point(324, 18)
        Me.dtHasta5.Name = "dtHasta5"
        Me.dtHasta5.Size = New System.Drawing.Size(96, 21)
        Me.dtHasta5.TabIndex = 2
        Me.dtHasta5.Visible = False
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(111, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(51, 15)
        Me.Label14.TabIndex = 102
        Me.Label14.Text = "Desde:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label14.Visible = False
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(270, 20)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(51, 15)
        Me.Label15.TabIndex = 101
        Me.Label15.Text = "Hasta:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label15.Visible = False
        '
        'btnSeleccionarTodo5
        '
        Me.btnSeleccionarTodo5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSeleccionarTodo5.BackColor = System.Drawing.Color.White
        Me.btnSeleccionarTodo5.Image = CType(resources.GetObject("btnSeleccionarTodo5.Image"), System.Drawing.Image)
        Me.btnSeleccionarTodo5.Location = New System.Drawing.Point(1025, 15)
        Me.btnSeleccionarTodo5.Name = "btnSeleccionarTodo5"
        Me.btnSeleccionarTodo5.Size = New System.Drawing.Size(30, 27)
        Me.btnSeleccionarTodo5.TabIndex = 151
        Me.btnSeleccionarTodo5.TabStop = False
        Me.btnSeleccionarTodo5.UseVisualStyleBackColor = False
        '
        'btnDeseleccionarTodo5
        '
        Me.btnDeseleccionarTodo5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeseleccionarTodo5.BackColor = System.Drawing.Color.White
        Me.btnDeseleccionarTodo5.Image = CType(resources.GetObject("btnDeseleccionarTodo5.Image"), System.Drawing.Image)
        Me.btnDeseleccionarTodo5.Location = New System.Drawing.Point(1061, 15)
        Me.btnDeseleccionarTodo5.Name = "btnDeseleccionarTodo5"
        Me.btnDeseleccionarTodo5.Size = New System.Drawing.Size(30, 27)
        Me.btnDeseleccionarTodo5.TabIndex = 152
        Me.btnDeseleccionarTodo5.TabStop = False
        Me.btnDeseleccionarTodo5.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Tabla3)
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(1090, 484)
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.Text = "Facturas de Proveedor"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Tabla3
        '
        Me.Tabla3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabla3.CheckBoxes = True
        Me.Tabla3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader8, Me.ColumnHeader10, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14})
        Me.Tabla3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla3.FullRowSelect = True
        Me.Tabla3.GridLines = True
        Me.Tabla3.Location = New System.Drawing.Point(0, 50)
        Me.Tabla3.MultiSelect = False
        Me.Tabla3.Name = "Tabla3"
        Me.Tabla3.Size = New System.Drawing.Size(1094, 390)
        Me.Tabla3.TabIndex = 150
        Me.Tabla3.UseCompatibleStateImageBehavior = False
        Me.Tabla3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Nº Factura"
        Me.ColumnHeader5.Width = 80
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Fecha"
        Me.ColumnHeader8.Width = 82
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Proveedor"
        Me.ColumnHeader10.Width = 516
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Base Imp."
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader12.Width = 95
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Importe IVA"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader13.Width = 97
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Total"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader14.Width = 90
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label25)
        Me.GroupBox9.Controls.Add(Me.lbTotalFacturasProveedorSeleccionadas)
        Me.GroupBox9.Controls.Add(Me.Label20)
        Me.GroupBox9.Controls.Add(Me.lbTotalFacturasProveedor)
        Me.GroupBox9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox9.ForeColor = System.Drawing.Color.Black
        Me.GroupBox9.Location = New System.Drawing.Point(0, 440)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(1094, 48)
        Me.GroupBox9.TabIndex = 153
        Me.GroupBox9.TabStop = False
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(698, 20)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(127, 15)
        Me.Label25.TabIndex = 166
        Me.Label25.Text = "Total Seleccionado:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalFacturasProveedorSeleccionadas
        '
        Me.lbTotalFacturasProveedorSeleccionadas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTotalFacturasProveedorSeleccionadas.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalFacturasProveedorSeleccionadas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalFacturasProveedorSeleccionadas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalFacturasProveedorSeleccionadas.Location = New System.Drawing.Point(831, 17)
        Me.lbTotalFacturasProveedorSeleccionadas.Name = "lbTotalFacturasProveedorSeleccionadas"
        Me.lbTotalFacturasProveedorSeleccionadas.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalFacturasProveedorSeleccionadas.TabIndex = 165
        Me.lbTotalFacturasProveedorSeleccionadas.Text = "0,00"
        Me.lbTotalFacturasProveedorSeleccionadas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(925, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(58, 15)
        Me.Label20.TabIndex = 162
        Me.Label20.Text = "Total:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalFacturasProveedor
        '
        Me.lbTotalFacturasProveedor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTotalFacturasProveedor.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalFacturasProveedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalFacturasProveedor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalFacturasProveedor.Location = New System.Drawing.Point(989, 17)
        Me.lbTotalFacturasProveedor.Name = "lbTotalFacturasProveedor"
        Me.lbTotalFacturasProveedor.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalFacturasProveedor.TabIndex = 161
        Me.lbTotalFacturasProveedor.Text = "0,00"
        Me.lbTotalFacturasProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.chFecha3)
        Me.GroupBox4.Controls.Add(Me.dtDesde3)
        Me.GroupBox4.Controls.Add(Me.btnDeseleccionarTodo3)
        Me.GroupBox4.Controls.Add(Me.btnSeleccionarTodo3)
        Me.GroupBox4.Controls.Add(Me.dtHasta3)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1094, 50)
        Me.GroupBox4.TabIndex = 149
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Filtro"
        '
        'chFecha3
        '
        Me.chFecha3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFecha3.Location = New System.Drawing.Point(15, 21)
        Me.chFecha3.Name = "chFecha3"
        Me.chFecha3.Size = New System.Drawing.Size(69, 15)
        Me.chFecha3.TabIndex = 0
        Me.chFecha3.Text = "Fecha"
        '
        'dtDesde3
        '
        Me.dtDesde3.Checked = False
        Me.dtDesde3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtDesde3.Location = New System.Drawing.Point(156, 18)
        Me.dtDesde3.Name = "dtDesde3"
        Me.dtDesde3.Size = New System.Drawing.Size(96, 21)
        Me.dtDesde3.TabIndex = 1
        Me.dtDesde3.Visible = False
        '
        'btnDeseleccionarTodo3
        '
        Me.btnDeseleccionarTodo3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeseleccionarTodo3.BackColor = System.Drawing.Color.White
        Me.btnDeseleccionarTodo3.Image = CType(resources.GetObject("btnDeseleccionarTodo3.Image"), System.Drawing.Image)
        Me.btnDeseleccionarTodo3.Location = New System.Drawing.Point(1061, 15)
        Me.btnDeseleccionarTodo3.Name = "btnDeseleccionarTodo3"
        Me.btnDeseleccionarTodo3.Size = New System.Drawing.Size(30, 27)
        Me.btnDeseleccionarTodo3.TabIndex = 152
        Me.btnDeseleccionarTodo3.TabStop = False
        Me.btnDeseleccionarTodo3.UseVisualStyleBackColor = False
        '
        'btnSeleccionarTodo3
        '
        Me.btnSeleccionarTodo3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSeleccionarTodo3.BackColor = System.Drawing.Color.White
        Me.btnSeleccionarTodo3.Image = CType(resources.GetObject("btnSeleccionarTodo3.Image"), System.Drawing.Image)
        Me.btnSeleccionarTodo3.Location = New System.Drawing.Point(1025, 15)
        Me.btnSeleccionarTodo3.Name = "btnSeleccionarTodo3"
        Me.btnSeleccionarTodo3.Size = New System.Drawing.Size(30, 27)
        Me.btnSeleccionarTodo3.TabIndex = 151
        Me.btnSeleccionarTodo3.TabStop = False
        Me.btnSeleccionarTodo3.UseVisualStyleBackColor = False
        '
        'dtHasta3
        '
        Me.dtHasta3.Checked = False
        Me.dtHasta3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtHasta3.Location = New System.Drawing.Point(324, 18)
        Me.dtHasta3.Name = "dtHasta3"
        Me.dtHasta3.Size = New System.Drawing.Size(96, 21)
        Me.dtHasta3.TabIndex = 2
        Me.dtHasta3.Visible = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(102, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 15)
        Me.Label7.TabIndex = 102
        Me.Label7.Text = "Desde:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label7.Visible = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(270, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 15)
        Me.Label8.TabIndex = 101
        Me.Label8.Text = "Hasta:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label8.Visible = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Tabla4)
        Me.TabPage3.Controls.Add(Me.GroupBox10)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1090, 484)
        Me.TabPage3.TabIndex = 4
        Me.TabPage3.Text = "Pagos de Facturas"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Tabla4
        '
        Me.Tabla4.BackColor = System.Drawing.Color.White
        Me.Tabla4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabla4.CheckBoxes = True
        Me.Tabla4.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24})
        Me.Tabla4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla4.FullRowSelect = True
        Me.Tabla4.GridLines = True
        Me.Tabla4.Location = New System.Drawing.Point(0, 50)
        Me.Tabla4.MultiSelect = False
        Me.Tabla4.Name = "Tabla4"
        Me.Tabla4.Size = New System.Drawing.Size(1094, 390)
        Me.Tabla4.TabIndex = 152
        Me.Tabla4.UseCompatibleStateImageBehavior = False
        Me.Tabla4.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Nº Factura"
        Me.ColumnHeader16.Width = 80
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "Proveedor"
        Me.ColumnHeader17.Width = 342
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Forma Pago"
        Me.ColumnHeader18.Width = 164
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Clase"
        Me.ColumnHeader19.Width = 94
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Nº Vto."
        Me.ColumnHeader21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader21.Width = 61
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "F. Vto."
        Me.ColumnHeader22.Width = 70
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "Total"
        Me.ColumnHeader23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader23.Width = 80
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "F. Cobro"
        Me.ColumnHeader24.Width = 70
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label27)
        Me.GroupBox10.Controls.Add(Me.lbTotalPagosSeleccionados)
        Me.GroupBox10.Controls.Add(Me.Label22)
        Me.GroupBox10.Controls.Add(Me.lbTotalPagos)
        Me.GroupBox10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox10.ForeColor = System.Drawing.Color.Black
        Me.GroupBox10.Location = New System.Drawing.Point(0, 440)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(1094, 48)
        Me.GroupBox10.TabIndex = 155
        Me.GroupBox10.TabStop = False
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(698, 20)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(127, 15)
        Me.Label27.TabIndex = 166
        Me.Label27.Text = "Total Seleccionado:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalPagosSeleccionados
        '
        Me.lbTotalPagosSeleccionados.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTotalPagosSeleccionados.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalPagosSeleccionados.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalPagosSeleccionados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalPagosSeleccionados.Location = New System.Drawing.Point(831, 17)
        Me.lbTotalPagosSeleccionados.Name = "lbTotalPagosSeleccionados"
        Me.lbTotalPagosSeleccionados.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalPagosSeleccionados.TabIndex = 165
        Me.lbTotalPagosSeleccionados.Text = "0,00"
        Me.lbTotalPagosSeleccionados.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(935, 20)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(48, 15)
        Me.Label22.TabIndex = 162
        Me.Label22.Text = "Total:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalPagos
        '
        Me.lbTotalPagos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTotalPagos.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalPagos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalPagos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalPagos.Location = New System.Drawing.Point(989, 17)
        Me.lbTotalPagos.Name = "lbTotalPagos"
        Me.lbTotalPagos.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalPagos.TabIndex = 161
        Me.lbTotalPagos.Text = "0,00"
        Me.lbTotalPagos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.chFecha4)
        Me.GroupBox5.Controls.Add(Me.dtDesde4)
        Me.GroupBox5.Controls.Add(Me.btnDeseleccionarTodo4)
        Me.GroupBox5.Controls.Add(Me.btnSeleccionarTodo4)
        Me.GroupBox5.Controls.Add(Me.dtHasta4)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1094, 50)
        Me.GroupBox5.TabIndex = 151
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Filtro"
        '
        'chFecha4
        '
        Me.chFecha4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFecha4.Location = New System.Drawing.Point(15, 21)
        Me.chFecha4.Name = "chFecha4"
        Me.chFecha4.Size = New System.Drawing.Size(69, 15)
        Me.chFecha4.TabIndex = 0
        Me.chFecha4.Text = "Fecha"
        '
        'dtDesde4
        '
        Me.dtDesde4.Checked = False
        Me.dtDesde4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtDesde4.Location = New System.Drawing.Point(156, 18)
        Me.dtDesde4.Name = "dtDesde4"
        Me.dtDesde4.Size = New System.Drawing.Size(96, 21)
        Me.dtDesde4.TabIndex = 1
        Me.dtDesde4.Visible = False
        '
        'btnDeseleccionarTodo4
        '
        Me.btnDeseleccionarTodo4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeseleccionarTodo4.BackColor = System.Drawing.Color.White
        Me.btnDeseleccionarTodo4.Image = CType(resources.GetObject("btnDeseleccionarTodo4.Image"), System.Drawing.Image)
        Me.btnDeseleccionarTodo4.Location = New System.Drawing.Point(1061, 15)
        Me.btnDeseleccionarTodo4.Name = "btnDeseleccionarTodo4"
        Me.btnDeseleccionarTodo4.Size = New System.Drawing.Size(30, 27)
        Me.btnDeseleccionarTodo4.TabIndex = 154
        Me.btnDeseleccionarTodo4.TabStop = False
        Me.btnDeseleccionarTodo4.UseVisualStyleBackColor = False
        '
        'btnSeleccionarTodo4
        '
        Me.btnSeleccionarTodo4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSeleccionarTodo4.BackColor = System.Drawing.Color.White
        Me.btnSeleccionarTodo4.Image = CType(resources.GetObject("btnSeleccionarTodo4.Image"), System.Drawing.Image)
        Me.btnSeleccionarTodo4.Location = New System.Drawing.Point(1025, 15)
        Me.btnSeleccionarTodo4.Name = "btnSeleccionarTodo4"
        Me.btnSeleccionarTodo4.Size = New System.Drawing.Size(30, 27)
        Me.btnSeleccionarTodo4.TabIndex = 153
        Me.btnSeleccionarTodo4.TabStop = False
        Me.btnSeleccionarTodo4.UseVisualStyleBackColor = False
        '
        'dtHasta4
        '
        Me.dtHasta4.Checked = False
        Me.dtHasta4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtHasta4.Location = New System.Drawing.Point(324, 18)
        Me.dtHasta4.Name = "dtHasta4"
        Me.dtHasta4.Size = New System.Drawing.Size(96, 21)
        Me.dtHasta4.TabIndex = 2
        Me.dtHasta4.Visible = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(102, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 15)
        Me.Label11.TabIndex = 102
        Me.Label11.Text = "Desde:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label11.Visible = False
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(270, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(51, 15)
        Me.Label12.TabIndex = 101
        Me.Label12.Text = "Hasta:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label12.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbTraspaso)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.btnExaminar2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.lblRuta2)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.lblFecha)
        Me.GroupBox2.Controls.Add(Me.btnExaminar)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.lblRuta)
        Me.GroupBox2.Controls.Add(Me.btnAceptar)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(0, 25)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1094, 112)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        '
        'cbTraspaso
        '
        Me.cbTraspaso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTraspaso.Items.AddRange(New Object() {"Contaplus", "A3"})
        Me.cbTraspaso.Location = New System.Drawing.Point(183, 14)
        Me.cbTraspaso.Name = "cbTraspaso"
        Me.cbTraspaso.Size = New System.Drawing.Size(168, 21)
        Me.cbTraspaso.TabIndex = 150
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(99, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 18)
        Me.Label9.TabIndex = 149
        Me.Label9.Text = "Traspaso a:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnExaminar2
        '
        Me.btnExaminar2.BackColor = System.Drawing.Color.White
        Me.btnExaminar2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExaminar2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExaminar2.Location = New System.Drawing.Point(747, 60)
        Me.btnExaminar2.Name = "btnExaminar2"
        Me.btnExaminar2.Size = New System.Drawing.Size(24, 18)
        Me.btnExaminar2.TabIndex = 1
        Me.btnExaminar2.Text = "..."
        Me.btnExaminar2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExaminar2.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(174, 15)
        Me.Label1.TabIndex = 148
        Me.Label1.Text = "Ruta Archivo de Subcuentas:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRuta2
        '
        Me.lblRuta2.BackColor = System.Drawing.SystemColors.Info
        Me.lblRuta2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRuta2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRuta2.Location = New System.Drawing.Point(183, 60)
        Me.lblRuta2.Name = "lblRuta2"
        Me.lblRuta2.Size = New System.Drawing.Size(558, 18)
        Me.lblRuta2.TabIndex = 147
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(27, 84)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(153, 15)
        Me.Label10.TabIndex = 146
        Me.Label10.Text = "Fecha del Último Fichero:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFecha
        '
        Me.lblFecha.BackColor = System.Drawing.SystemColors.Info
        Me.lblFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFecha.Location = New System.Drawing.Point(183, 81)
        Me.lblFecha.Name = "lblFecha"
        Me.lblFecha.Size = New System.Drawing.Size(240, 18)
        Me.lblFecha.TabIndex = 145
        '
        'btnExaminar
        '
        Me.btnExaminar.BackColor = System.Drawing.Color.White
        Me.btnExaminar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExaminar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExaminar.Location = New System.Drawing.Point(747, 39)
        Me.btnExaminar.Name = "btnExaminar"
        Me.btnExaminar.Size = New System.Drawing.Size(24, 18)
        Me.btnExaminar.TabIndex = 0
        Me.btnExaminar.Text = "..."
        Me.btnExaminar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExaminar.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(6, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(174, 15)
        Me.Label6.TabIndex = 143
        Me.Label6.Text = "Ruta Archivo de Asientos:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRuta
        '
        Me.lblRuta.BackColor = System.Drawing.SystemColors.Info
        Me.lblRuta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRuta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRuta.Location = New System.Drawing.Point(183, 39)
        Me.lblRuta.Name = "lblRuta"
        Me.lblRuta.Size = New System.Drawing.Size(558, 18)
        Me.lblRuta.TabIndex = 142
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(931, 57)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(156, 42)
        Me.btnAceptar.TabIndex = 0
        Me.btnAceptar.Text = "Generar Fichero"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'sdGuardarFichero2
        '
        Me.sdGuardarFichero2.DefaultExt = "txt"
        Me.sdGuardarFichero2.FileName = "Cuentas.txt"
        Me.sdGuardarFichero2.Filter = "Archivos de Texto|*.txt"
        Me.sdGuardarFichero2.Title = "Indicar la Ruta del Fichero a Generar"
        '
        'sdGuardarFichero
        '
        Me.sdGuardarFichero.DefaultExt = "txt"
        Me.sdGuardarFichero.FileName = "Contab.txt"
        Me.sdGuardarFichero.Filter = "Archivos de Texto|*.txt"
        Me.sdGuardarFichero.Title = "Indicar la Ruta del Fichero a Generar"
        '
        'frmContabilidad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1094, 643)
        Me.ControlBox = False
        Me.Controls.Add(Me.Tabcontrol1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmContabilidad"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Traspasos a Contabilidad"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Tabcontrol1.ResumeLayout(False)
        Me.tpIngresos.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.gbIngresos.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
