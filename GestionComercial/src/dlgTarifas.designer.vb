Partial Class dlgTarifas
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgTarifas))
        Me.Datos = New System.Windows.Forms.GroupBox()
        Me.ckMinimos = New System.Windows.Forms.CheckBox()
        Me.chTarifaWeb = New System.Windows.Forms.CheckBox()
        Me.PanelComisionFija = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtComisionFijaOferta = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtComision = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbDivisa = New System.Windows.Forms.ComboBox()
        Me.opComisionBaremos = New System.Windows.Forms.RadioButton()
        Me.opComisionFija = New System.Windows.Forms.RadioButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TablaOperaciones = New System.Windows.Forms.ListView()
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAñadirOperacion = New System.Windows.Forms.Button()
        Me.btnEliminarOperacion = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TablaBaremos = New System.Windows.Forms.ListView()
        Me.cDtoInferiorBaremos = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cDtoSuperiorBaremos = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cComisionBaremos = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cComisionOfertaBaremos = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnModificarBaremo = New System.Windows.Forms.Button()
        Me.btnAñadirBaremo = New System.Windows.Forms.Button()
        Me.btnEliminarBaremo = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtReferencia = New System.Windows.Forms.TextBox()
        Me.ckDesactivada = New System.Windows.Forms.CheckBox()
        Me.chTPV = New System.Windows.Forms.CheckBox()
        Me.chDefecto = New System.Windows.Forms.CheckBox()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtDescripcion = New System.Windows.Forms.TextBox()
        Me.Barra = New System.Windows.Forms.ProgressBar()
        Me.btnAplicarOperaciones = New System.Windows.Forms.Button()
        Me.Tabla1 = New System.Windows.Forms.GroupBox()
        Me.Tabla = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton()
        Me.btnModificar = New System.Windows.Forms.ToolStripButton()
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton()
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton()
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnBuscar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnAsignartarifasClientes = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnActualizarComisiones = New System.Windows.Forms.ToolStripButton()
        Me.gbAplicarOperaciones = New System.Windows.Forms.GroupBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanelOperacionesComisiones = New System.Windows.Forms.Panel()
        Me.Datos.SuspendLayout()
        Me.PanelComisionFija.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Tabla1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.gbAplicarOperaciones.SuspendLayout()
        Me.PanelOperacionesComisiones.SuspendLayout()
        Me.SuspendLayout()
        '
        'Datos
        '
        Me.Datos.Controls.Add(Me.ckMinimos)
        Me.Datos.Controls.Add(Me.PanelOperacionesComisiones)
        Me.Datos.Controls.Add(Me.chTarifaWeb)
        Me.Datos.Controls.Add(Me.Label1)
        Me.Datos.Controls.Add(Me.cbDivisa)
        Me.Datos.Controls.Add(Me.Label3)
        Me.Datos.Controls.Add(Me.txtReferencia)
        Me.Datos.Controls.Add(Me.ckDesactivada)
        Me.Datos.Controls.Add(Me.chTPV)
        Me.Datos.Controls.Add(Me.chDefecto)
        Me.Datos.Controls.Add(Me.txtCodigo)
        Me.Datos.Controls.Add(Me.Label19)
        Me.Datos.Controls.Add(Me.Label18)
        Me.Datos.Controls.Add(Me.txtDescripcion)
        Me.Datos.Dock = System.Windows.Forms.DockStyle.Top
        Me.Datos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datos.Location = New System.Drawing.Point(0, 25)
        Me.Datos.Name = "Datos"
        Me.Datos.Size = New System.Drawing.Size(932, 445)
        Me.Datos.TabIndex = 1
        Me.Datos.TabStop = False
        Me.Datos.Text = "Datos de la tarifa"
        '
        'ckMinimos
        '
        Me.ckMinimos.AutoSize = True
        Me.ckMinimos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckMinimos.Location = New System.Drawing.Point(538, 119)
        Me.ckMinimos.Name = "ckMinimos"
        Me.ckMinimos.Size = New System.Drawing.Size(154, 17)
        Me.ckMinimos.TabIndex = 213
        Me.ckMinimos.Text = "Tarifa Precios Mínimos"
        Me.ckMinimos.UseVisualStyleBackColor = True
        '
        'chTarifaWeb
        '
        Me.chTarifaWeb.AutoSize = True
        Me.chTarifaWeb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chTarifaWeb.Location = New System.Drawing.Point(538, 96)
        Me.chTarifaWeb.Name = "chTarifaWeb"
        Me.chTarifaWeb.Size = New System.Drawing.Size(88, 17)
        Me.chTarifaWeb.TabIndex = 212
        Me.chTarifaWeb.Text = "Tarifa Web"
        Me.chTarifaWeb.UseVisualStyleBackColor = True
        '
        'PanelComisionFija
        '
        Me.PanelComisionFija.Controls.Add(Me.Label5)
        Me.PanelComisionFija.Controls.Add(Me.Label4)
        Me.PanelComisionFija.Controls.Add(Me.txtComisionFijaOferta)
        Me.PanelComisionFija.Controls.Add(Me.Label2)
        Me.PanelComisionFija.Controls.Add(Me.txtComision)
        Me.PanelComisionFija.Location = New System.Drawing.Point(281, 22)
        Me.PanelComisionFija.Name = "PanelComisionFija"
        Me.PanelComisionFija.Size = New System.Drawing.Size(374, 21)
        Me.PanelComisionFija.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(112, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 13)
        Me.Label5.TabIndex = 213
        Me.Label5.Text = "Comisión Oferta:"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(281, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 15)
        Me.Label4.TabIndex = 207
        Me.Label4.Text = "%"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtComisionFijaOferta
        '
        Me.txtComisionFijaOferta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComisionFijaOferta.Location = New System.Drawing.Point(223, 0)
        Me.txtComisionFijaOferta.MaxLength = 100
        Me.txtComisionFijaOferta.Name = "txtComisionFijaOferta"
        Me.txtComisionFijaOferta.Size = New System.Drawing.Size(52, 21)
        Me.txtComisionFijaOferta.TabIndex = 1
        Me.txtComisionFijaOferta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(58, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 15)
        Me.Label2.TabIndex = 205
        Me.Label2.Text = "%"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtComision
        '
        Me.txtComision.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComision.Location = New System.Drawing.Point(0, 0)
        Me.txtComision.MaxLength = 100
        Me.txtComision.Name = "txtComision"
        Me.txtComision.Size = New System.Drawing.Size(52, 21)
        Me.txtComision.TabIndex = 0
        Me.txtComision.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(40, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 211
        Me.Label1.Text = "Divisa:"
        '
        'cbDivisa
        '
        Me.cbDivisa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDivisa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDivisa.FormattingEnabled = True
        Me.cbDivisa.Location = New System.Drawing.Point(93, 68)
        Me.cbDivisa.Name = "cbDivisa"
        Me.cbDivisa.Size = New System.Drawing.Size(147, 21)
        Me.cbDivisa.TabIndex = 2
        '
        'opComisionBaremos
        '
        Me.opComisionBaremos.AutoSize = True
        Me.opComisionBaremos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opComisionBaremos.Location = New System.Drawing.Point(86, 1)
        Me.opComisionBaremos.Name = "opComisionBaremos"
        Me.opComisionBaremos.Size = New System.Drawing.Size(243, 17)
        Me.opComisionBaremos.TabIndex = 6
        Me.opComisionBaremos.Text = "Comisión Representante por Baremos"
        Me.opComisionBaremos.UseVisualStyleBackColor = True
        '
        'opComisionFija
        '
        Me.opComisionFija.AutoSize = True
        Me.opComisionFija.Checked = True
        Me.opComisionFija.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opComisionFija.Location = New System.Drawing.Point(86, 23)
        Me.opComisionFija.Name = "opComisionFija"
        Me.opComisionFija.Size = New System.Drawing.Size(189, 17)
        Me.opComisionFija.TabIndex = 4
        Me.opComisionFija.TabStop = True
        Me.opComisionFija.Text = "Comisión Representante Fija"
        Me.opComisionFija.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(5, 46)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(769, 275)
        Me.TabControl1.TabIndex = 10
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TablaOperaciones)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(761, 249)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Operaciones sobre Tarifas"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TablaOperaciones
        '
        Me.TablaOperaciones.BackColor = System.Drawing.Color.White
        Me.TablaOperaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaOperaciones.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13})
        Me.TablaOperaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaOperaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaOperaciones.FullRowSelect = True
        Me.TablaOperaciones.GridLines = True
        Me.TablaOperaciones.HideSelection = False
        Me.TablaOperaciones.Location = New System.Drawing.Point(3, 3)
        Me.TablaOperaciones.Name = "TablaOperaciones"
        Me.TablaOperaciones.Size = New System.Drawing.Size(723, 243)
        Me.TablaOperaciones.TabIndex = 0
        Me.TablaOperaciones.UseCompatibleStateImageBehavior = False
        Me.TablaOperaciones.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Tipo Elección"
        Me.ColumnHeader6.Width = 122
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Elección"
        Me.ColumnHeader11.Width = 396
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Operación"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader12.Width = 88
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Tipo Precio"
        Me.ColumnHeader13.Width = 89
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnAñadirOperacion)
        Me.Panel1.Controls.Add(Me.btnEliminarOperacion)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(726, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(32, 243)
        Me.Panel1.TabIndex = 213
        '
        'btnAñadirOperacion
        '
        Me.btnAñadirOperacion.BackColor = System.Drawing.Color.White
        Me.btnAñadirOperacion.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirOperacion.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirOperacion.Image = CType(resources.GetObject("btnAñadirOperacion.Image"), System.Drawing.Image)
        Me.btnAñadirOperacion.Location = New System.Drawing.Point(3, 0)
        Me.btnAñadirOperacion.Name = "btnAñadirOperacion"
        Me.btnAñadirOperacion.Size = New System.Drawing.Size(27, 23)
        Me.btnAñadirOperacion.TabIndex = 211
        Me.ToolTip1.SetToolTip(Me.btnAñadirOperacion, "Añadir Operación")
        Me.btnAñadirOperacion.UseVisualStyleBackColor = False
        '
        'btnEliminarOperacion
        '
        Me.btnEliminarOperacion.BackColor = System.Drawing.Color.White
        Me.btnEliminarOperacion.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarOperacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarOperacion.Image = CType(resources.GetObject("btnEliminarOperacion.Image"), System.Drawing.Image)
        Me.btnEliminarOperacion.Location = New System.Drawing.Point(3, 26)
        Me.btnEliminarOperacion.Name = "btnEliminarOperacion"
        Me.btnEliminarOperacion.Size = New System.Drawing.Size(27, 23)
        Me.btnEliminarOperacion.TabIndex = 212
        Me.ToolTip1.SetToolTip(Me.btnEliminarOperacion, "Eliminar Operaciones")
        Me.btnEliminarOperacion.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TablaBaremos)
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(761, 249)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Baremos de Comisiones"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TablaBaremos
        '
        Me.TablaBaremos.BackColor = System.Drawing.Color.White
        Me.TablaBaremos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaBaremos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cDtoInferiorBaremos, Me.cDtoSuperiorBaremos, Me.cComisionBaremos, Me.cComisionOfertaBaremos})
        Me.TablaBaremos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaBaremos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaBaremos.FullRowSelect = True
        Me.TablaBaremos.GridLines = True
        Me.TablaBaremos.HideSelection = False
        Me.TablaBaremos.Location = New System.Drawing.Point(3, 3)
        Me.TablaBaremos.Name = "TablaBaremos"
        Me.TablaBaremos.Size = New System.Drawing.Size(723, 243)
        Me.TablaBaremos.TabIndex = 214
        Me.TablaBaremos.UseCompatibleStateImageBehavior = False
        Me.TablaBaremos.View = System.Windows.Forms.View.Details
        '
        'cDtoInferiorBaremos
        '
        Me.cDtoInferiorBaremos.Text = "Límite Dto. Inf."
        Me.cDtoInferiorBaremos.Width = 110
        '
        'cDtoSuperiorBaremos
        '
        Me.cDtoSuperiorBaremos.Text = "Límite Dto. Sup."
        Me.cDtoSuperiorBaremos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cDtoSuperiorBaremos.Width = 110
        '
        'cComisionBaremos
        '
        Me.cComisionBaremos.Text = "Comisión (%)"
        Me.cComisionBaremos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cComisionBaremos.Width = 100
        '
        'cComisionOfertaBaremos
        '
        Me.cComisionOfertaBaremos.Text = "Comisión Oferta (%)"
        Me.cComisionOfertaBaremos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cComisionOfertaBaremos.Width = 140
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnModificarBaremo)
        Me.Panel2.Controls.Add(Me.btnAñadirBaremo)
        Me.Panel2.Controls.Add(Me.btnEliminarBaremo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(726, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(32, 243)
        Me.Panel2.TabIndex = 215
        '
        'btnModificarBaremo
        '
        Me.btnModificarBaremo.BackColor = System.Drawing.Color.White
        Me.btnModificarBaremo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarBaremo.Image = CType(resources.GetObject("btnModificarBaremo.Image"), System.Drawing.Image)
        Me.btnModificarBaremo.Location = New System.Drawing.Point(3, 52)
        Me.btnModificarBaremo.Name = "btnModificarBaremo"
        Me.btnModificarBaremo.Size = New System.Drawing.Size(27, 21)
        Me.btnModificarBaremo.TabIndex = 213
        Me.ToolTip1.SetToolTip(Me.btnModificarBaremo, "Modificar baremo")
        Me.btnModificarBaremo.UseVisualStyleBackColor = False
        '
        'btnAñadirBaremo
        '
        Me.btnAñadirBaremo.BackColor = System.Drawing.Color.White
        Me.btnAñadirBaremo.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirBaremo.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirBaremo.Image = CType(resources.GetObject("btnAñadirBaremo.Image"), System.Drawing.Image)
        Me.btnAñadirBaremo.Location = New System.Drawing.Point(3, 0)
        Me.btnAñadirBaremo.Name = "btnAñadirBaremo"
        Me.btnAñadirBaremo.Size = New System.Drawing.Size(27, 23)
        Me.btnAñadirBaremo.TabIndex = 211
        Me.ToolTip1.SetToolTip(Me.btnAñadirBaremo, "Añadir Baremo")
        Me.btnAñadirBaremo.UseVisualStyleBackColor = False
        '
        'btnEliminarBaremo
        '
        Me.btnEliminarBaremo.BackColor = System.Drawing.Color.White
        Me.btnEliminarBaremo.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarBaremo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarBaremo.Image = CType(resources.GetObject("btnEliminarBaremo.Image"), System.Drawing.Image)
        Me.btnEliminarBaremo.Location = New System.Drawing.Point(3, 26)
        Me.btnEliminarBaremo.Name = "btnEliminarBaremo"
        Me.btnEliminarBaremo.Size = New System.Drawing.Size(27, 23)
        Me.btnEliminarBaremo.TabIndex = 212
        Me.ToolTip1.SetToolTip(Me.btnEliminarBaremo, "Eliminar Baremos")
        Me.btnEliminarBaremo.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 209
        Me.Label3.Text = "Referencia:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtReferencia
        '
        Me.txtReferencia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferencia.Location = New System.Drawing.Point(93, 44)
        Me.txtReferencia.MaxLength = 20
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Size = New System.Drawing.Size(147, 21)
        Me.txtReferencia.TabIndex = 1
        '
        'ckDesactivada
        '
        Me.ckDesactivada.AutoSize = True
        Me.ckDesactivada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckDesactivada.Location = New System.Drawing.Point(538, 72)
        Me.ckDesactivada.Name = "ckDesactivada"
        Me.ckDesactivada.Size = New System.Drawing.Size(96, 17)
        Me.ckDesactivada.TabIndex = 9
        Me.ckDesactivada.Text = "Desactivada"
        Me.ckDesactivada.UseVisualStyleBackColor = True
        '
        'chTPV
        '
        Me.chTPV.AutoSize = True
        Me.chTPV.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chTPV.Location = New System.Drawing.Point(538, 48)
        Me.chTPV.Name = "chTPV"
        Me.chTPV.Size = New System.Drawing.Size(85, 17)
        Me.chTPV.TabIndex = 8
        Me.chTPV.Text = "Tarifa TPV"
        Me.chTPV.UseVisualStyleBackColor = True
        '
        'chDefecto
        '
        Me.chDefecto.AutoSize = True
        Me.chDefecto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chDefecto.Location = New System.Drawing.Point(538, 24)
        Me.chDefecto.Name = "chDefecto"
        Me.chDefecto.Size = New System.Drawing.Size(130, 17)
        Me.chDefecto.TabIndex = 7
        Me.chDefecto.Text = "Tarifa Por Defecto"
        Me.chDefecto.UseVisualStyleBackColor = True
        '
        'txtCodigo
        '
        Me.txtCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(93, 20)
        Me.txtCodigo.MaxLength = 9
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(44, 21)
        Me.txtCodigo.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(24, 22)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(65, 15)
        Me.Label19.TabIndex = 98
        Me.Label19.Text = "Código:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(18, 94)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(71, 15)
        Me.Label18.TabIndex = 91
        Me.Label18.Text = "Nombre:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescripcion
        '
        Me.txtDescripcion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcion.Location = New System.Drawing.Point(93, 92)
        Me.txtDescripcion.MaxLength = 100
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Size = New System.Drawing.Size(422, 21)
        Me.txtDescripcion.TabIndex = 3
        '
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(273, 20)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(469, 23)
        Me.Barra.TabIndex = 216
        Me.Barra.Visible = False
        '
        'btnAplicarOperaciones
        '
        Me.btnAplicarOperaciones.Enabled = False
        Me.btnAplicarOperaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAplicarOperaciones.Image = CType(resources.GetObject("btnAplicarOperaciones.Image"), System.Drawing.Image)
        Me.btnAplicarOperaciones.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAplicarOperaciones.Location = New System.Drawing.Point(15, 16)
        Me.btnAplicarOperaciones.Name = "btnAplicarOperaciones"
        Me.btnAplicarOperaciones.Size = New System.Drawing.Size(244, 31)
        Me.btnAplicarOperaciones.TabIndex = 215
        Me.btnAplicarOperaciones.Text = "Aplicar operaciones a Artículos"
        Me.btnAplicarOperaciones.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAplicarOperaciones.UseVisualStyleBackColor = True
        '
        'Tabla1
        '
        Me.Tabla1.Controls.Add(Me.Tabla)
        Me.Tabla1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla1.Location = New System.Drawing.Point(0, 526)
        Me.Tabla1.Name = "Tabla1"
        Me.Tabla1.Size = New System.Drawing.Size(932, 240)
        Me.Tabla1.TabIndex = 3
        Me.Tabla1.TabStop = False
        Me.Tabla1.Text = "Listado de tarifas"
        '
        'Tabla
        '
        Me.Tabla.BackColor = System.Drawing.Color.White
        Me.Tabla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader5, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla.FullRowSelect = True
        Me.Tabla.GridLines = True
        Me.Tabla.HideSelection = False
        Me.Tabla.Location = New System.Drawing.Point(3, 17)
        Me.Tabla.MultiSelect = False
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(926, 220)
        Me.Tabla.TabIndex = 0
        Me.Tabla.UseCompatibleStateImageBehavior = False
        Me.Tabla.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ">"
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Referencia"
        Me.ColumnHeader5.Width = 85
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Nombre"
        Me.ColumnHeader2.Width = 502
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Activa"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Defecto"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar, Me.btnEliminar, Me.ToolStripSeparator2, Me.btnBuscar, Me.ToolStripSeparator3, Me.btnImprimir, Me.ToolStripSeparator4, Me.btnAsignartarifasClientes, Me.ToolStripSeparator5, Me.btnActualizarComisiones})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(932, 25)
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
        'btnModificar
        '
        Me.btnModificar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnModificar.Enabled = False
        Me.btnModificar.Image = CType(resources.GetObject("btnModificar.Image"), System.Drawing.Image)
        Me.btnModificar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(23, 22)
        Me.btnModificar.Tag = ""
        Me.btnModificar.ToolTipText = "Modificar (F3)"
        '
        'btnGuardar
        '
        Me.btnGuardar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnGuardar.Enabled = False
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(23, 22)
        Me.btnGuardar.ToolTipText = "Guardar (F4)"
        '
        'btnCancelar
        '
        Me.btnCancelar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCancelar.Enabled = False
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(23, 22)
        Me.btnCancelar.ToolTipText = "Cancela los cambios realizados y vuelve al estado inicial (ESC)"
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
        'btnBuscar
        '
        Me.btnBuscar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(23, 22)
        Me.btnBuscar.ToolTipText = "Buscar (F6)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'btnImprimir
        '
        Me.btnImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimir.ToolTipText = "Imprimir (F7)"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'btnAsignartarifasClientes
        '
        Me.btnAsignartarifasClientes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAsignartarifasClientes.Image = CType(resources.GetObject("btnAsignartarifasClientes.Image"), System.Drawing.Image)
        Me.btnAsignartarifasClientes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAsignartarifasClientes.Name = "btnAsignartarifasClientes"
        Me.btnAsignartarifasClientes.Size = New System.Drawing.Size(23, 22)
        Me.btnAsignartarifasClientes.Text = "ToolStripButton1"
        Me.btnAsignartarifasClientes.ToolTipText = "Asignar Tarifas a Clientes"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator5.Visible = False
        '
        'btnActualizarComisiones
        '
        Me.btnActualizarComisiones.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnActualizarComisiones.Image = CType(resources.GetObject("btnActualizarComisiones.Image"), System.Drawing.Image)
        Me.btnActualizarComisiones.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnActualizarComisiones.Name = "btnActualizarComisiones"
        Me.btnActualizarComisiones.Size = New System.Drawing.Size(23, 22)
        Me.btnActualizarComisiones.Text = "ToolStripButton1"
        Me.btnActualizarComisiones.ToolTipText = "Actualizar Comisiones de Todas las Facturas"
        Me.btnActualizarComisiones.Visible = False
        '
        'gbAplicarOperaciones
        '
        Me.gbAplicarOperaciones.Controls.Add(Me.Barra)
        Me.gbAplicarOperaciones.Controls.Add(Me.btnAplicarOperaciones)
        Me.gbAplicarOperaciones.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbAplicarOperaciones.Location = New System.Drawing.Point(0, 470)
        Me.gbAplicarOperaciones.Name = "gbAplicarOperaciones"
        Me.gbAplicarOperaciones.Size = New System.Drawing.Size(932, 56)
        Me.gbAplicarOperaciones.TabIndex = 2
        Me.gbAplicarOperaciones.TabStop = False
        '
        'PanelOperacionesComisiones
        '
        Me.PanelOperacionesComisiones.Controls.Add(Me.PanelComisionFija)
        Me.PanelOperacionesComisiones.Controls.Add(Me.opComisionBaremos)
        Me.PanelOperacionesComisiones.Controls.Add(Me.opComisionFija)
        Me.PanelOperacionesComisiones.Controls.Add(Me.TabControl1)
        Me.PanelOperacionesComisiones.Location = New System.Drawing.Point(7, 118)
        Me.PanelOperacionesComisiones.Name = "PanelOperacionesComisiones"
        Me.PanelOperacionesComisiones.Size = New System.Drawing.Size(782, 321)
        Me.PanelOperacionesComisiones.TabIndex = 214
        '
        'dlgTarifas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(932, 766)
        Me.ControlBox = False
        Me.Controls.Add(Me.Tabla1)
        Me.Controls.Add(Me.gbAplicarOperaciones)
        Me.Controls.Add(Me.Datos)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgTarifas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tarifas"
        Me.Datos.ResumeLayout(False)
        Me.Datos.PerformLayout()
        Me.PanelComisionFija.ResumeLayout(False)
        Me.PanelComisionFija.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Tabla1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.gbAplicarOperaciones.ResumeLayout(False)
        Me.PanelOperacionesComisiones.ResumeLayout(False)
        Me.PanelOperacionesComisiones.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
