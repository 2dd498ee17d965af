Partial Class dlgAsociacionParametrosProcesosProduccion
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgAsociacionParametrosProcesosProduccion))
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnMasProceso = New System.Windows.Forms.Button()
        Me.btnMenosProceso = New System.Windows.Forms.Button()
        Me.btnMasParametro = New System.Windows.Forms.Button()
        Me.btnMenosParametro = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpGeneral = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtObservaciones = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.tpProcesos = New System.Windows.Forms.TabPage()
        Me.dgFasesProceso = New System.Windows.Forms.DataGridView()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.tpParametros = New System.Windows.Forms.TabPage()
        Me.dgParametros = New System.Windows.Forms.DataGridView()
        Me.cNParametro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTipoParametro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cParametro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cProcesoParametro = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.tpNivelesSaldo = New System.Windows.Forms.TabPage()
        Me.dgNivelSaldo = New System.Windows.Forms.DataGridView()
        Me.cNNivelSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNivelSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnMasNivelSaldo = New System.Windows.Forms.Button()
        Me.btnMenosNivelSaldo = New System.Windows.Forms.Button()
        Me.tpMaquinas = New System.Windows.Forms.TabPage()
        Me.dgMaquinas = New System.Windows.Forms.DataGridView()
        Me.cNMaquina = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMaquina = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cProcesoMaquina = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnMasMaquina = New System.Windows.Forms.Button()
        Me.btnMenosMaquina = New System.Windows.Forms.Button()
        Me.tpConsumoMP = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chConsumoAutomaticoMP = New System.Windows.Forms.CheckBox()
        Me.Tabla1 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Tabla = New System.Windows.Forms.DataGridView()
        Me.cNPlantilla = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPlantilla = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Barra = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton()
        Me.btnModificar = New System.Windows.Forms.ToolStripButton()
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton()
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton()
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNProceso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cProceso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTipoProceso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCreacion = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cValidacion = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cEnvase1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cModEnvase1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.cEnvase2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cModEnvase2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.cEnvase3 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cModEnvase3 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.cFinalizacion = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cEtiquetado = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.cConexionMaquinas = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cEspecificarUnidadesMolde = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cOcultarNivelesSaldo = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cEspecificarMotivoSaldo = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TabControl1.SuspendLayout()
        Me.tpGeneral.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tpProcesos.SuspendLayout()
        CType(Me.dgFasesProceso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.tpParametros.SuspendLayout()
        CType(Me.dgParametros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.tpNivelesSaldo.SuspendLayout()
        CType(Me.dgNivelSaldo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.tpMaquinas.SuspendLayout()
        CType(Me.dgMaquinas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.tpConsumoMP.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Tabla1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Barra.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnMasProceso
        '
        Me.btnMasProceso.BackColor = System.Drawing.Color.White
        Me.btnMasProceso.Enabled = False
        Me.btnMasProceso.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMasProceso.ForeColor = System.Drawing.Color.Green
        Me.btnMasProceso.Image = CType(resources.GetObject("btnMasProceso.Image"), System.Drawing.Image)
        Me.btnMasProceso.Location = New System.Drawing.Point(5, 0)
        Me.btnMasProceso.Name = "btnMasProceso"
        Me.btnMasProceso.Size = New System.Drawing.Size(31, 27)
        Me.btnMasProceso.TabIndex = 169
        Me.btnMasProceso.TabStop = False
        Me.btnMasProceso.UseVisualStyleBackColor = False
        '
        'btnMenosProceso
        '
        Me.btnMenosProceso.BackColor = System.Drawing.Color.White
        Me.btnMenosProceso.Enabled = False
        Me.btnMenosProceso.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenosProceso.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMenosProceso.Image = CType(resources.GetObject("btnMenosProceso.Image"), System.Drawing.Image)
        Me.btnMenosProceso.Location = New System.Drawing.Point(5, 30)
        Me.btnMenosProceso.Name = "btnMenosProceso"
        Me.btnMenosProceso.Size = New System.Drawing.Size(31, 27)
        Me.btnMenosProceso.TabIndex = 170
        Me.btnMenosProceso.TabStop = False
        Me.btnMenosProceso.UseVisualStyleBackColor = False
        '
        'btnMasParametro
        '
        Me.btnMasParametro.BackColor = System.Drawing.Color.White
        Me.btnMasParametro.Enabled = False
        Me.btnMasParametro.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMasParametro.ForeColor = System.Drawing.Color.Green
        Me.btnMasParametro.Image = CType(resources.GetObject("btnMasParametro.Image"), System.Drawing.Image)
        Me.btnMasParametro.Location = New System.Drawing.Point(5, 0)
        Me.btnMasParametro.Name = "btnMasParametro"
        Me.btnMasParametro.Size = New System.Drawing.Size(31, 27)
        Me.btnMasParametro.TabIndex = 167
        Me.btnMasParametro.TabStop = False
        Me.btnMasParametro.UseVisualStyleBackColor = False
        '
        'btnMenosParametro
        '
        Me.btnMenosParametro.BackColor = System.Drawing.Color.White
        Me.btnMenosParametro.Enabled = False
        Me.btnMenosParametro.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenosParametro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMenosParametro.Image = CType(resources.GetObject("btnMenosParametro.Image"), System.Drawing.Image)
        Me.btnMenosParametro.Location = New System.Drawing.Point(5, 30)
        Me.btnMenosParametro.Name = "btnMenosParametro"
        Me.btnMenosParametro.Size = New System.Drawing.Size(31, 27)
        Me.btnMenosParametro.TabIndex = 168
        Me.btnMenosParametro.TabStop = False
        Me.btnMenosParametro.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpGeneral)
        Me.TabControl1.Controls.Add(Me.tpProcesos)
        Me.TabControl1.Controls.Add(Me.tpParametros)
        Me.TabControl1.Controls.Add(Me.tpNivelesSaldo)
        Me.TabControl1.Controls.Add(Me.tpMaquinas)
        Me.TabControl1.Controls.Add(Me.tpConsumoMP)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 33)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1137, 394)
        Me.TabControl1.TabIndex = 1
        '
        'tpGeneral
        '
        Me.tpGeneral.Controls.Add(Me.GroupBox1)
        Me.tpGeneral.Location = New System.Drawing.Point(4, 23)
        Me.tpGeneral.Name = "tpGeneral"
        Me.tpGeneral.Size = New System.Drawing.Size(1074, 367)
        Me.tpGeneral.TabIndex = 3
        Me.tpGeneral.Text = "Datos Generales"
        Me.tpGeneral.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtCodigo)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.txtObservaciones)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.txtNombre)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(744, 182)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'txtCodigo
        '
        Me.txtCodigo.Enabled = False
        Me.txtCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(104, 15)
        Me.txtCodigo.MaxLength = 2
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(36, 21)
        Me.txtCodigo.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 15)
        Me.Label1.TabIndex = 104
        Me.Label1.Text = "Observaciones:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(17, 17)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(84, 15)
        Me.Label19.TabIndex = 102
        Me.Label19.Text = "Código:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Location = New System.Drawing.Point(104, 69)
        Me.txtObservaciones.MaxLength = 400
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservaciones.Size = New System.Drawing.Size(626, 102)
        Me.txtObservaciones.TabIndex = 2
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(26, 44)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(75, 15)
        Me.Label18.TabIndex = 101
        Me.Label18.Text = "Nombre:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNombre
        '
        Me.txtNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Location = New System.Drawing.Point(104, 42)
        Me.txtNombre.MaxLength = 200
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(626, 21)
        Me.txtNombre.TabIndex = 1
        '
        'tpProcesos
        '
        Me.tpProcesos.Controls.Add(Me.dgFasesProceso)
        Me.tpProcesos.Controls.Add(Me.Panel4)
        Me.tpProcesos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpProcesos.Location = New System.Drawing.Point(4, 23)
        Me.tpProcesos.Name = "tpProcesos"
        Me.tpProcesos.Padding = New System.Windows.Forms.Padding(3)
        Me.tpProcesos.Size = New System.Drawing.Size(1129, 367)
        Me.tpProcesos.TabIndex = 0
        Me.tpProcesos.Text = "Control Procesos"
        Me.tpProcesos.UseVisualStyleBackColor = True
        '
        'dgFasesProceso
        '
        Me.dgFasesProceso.AllowUserToAddRows = False
        Me.dgFasesProceso.BackgroundColor = System.Drawing.Color.White
        Me.dgFasesProceso.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgFasesProceso.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNProceso, Me.cProceso, Me.cTipoProceso, Me.cCreacion, Me.cValidacion, Me.cEnvase1, Me.cModEnvase1, Me.cEnvase2, Me.cModEnvase2, Me.cEnvase3, Me.cModEnvase3, Me.cFinalizacion, Me.cEtiquetado, Me.cConexionMaquinas, Me.cEspecificarUnidadesMolde, Me.cOcultarNivelesSaldo, Me.cEspecificarMotivoSaldo})
        Me.dgFasesProceso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgFasesProceso.Location = New System.Drawing.Point(3, 3)
        Me.dgFasesProceso.Name = "dgFasesProceso"
        Me.dgFasesProceso.RowHeadersWidth = 43
        Me.dgFasesProceso.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgFasesProceso.Size = New System.Drawing.Size(1082, 361)
        Me.dgFasesProceso.TabIndex = 313
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnMasProceso)
        Me.Panel4.Controls.Add(Me.btnMenosProceso)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(1085, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(41, 361)
        Me.Panel4.TabIndex = 222
        '
        'tpParametros
        '
        Me.tpParametros.Controls.Add(Me.dgParametros)
        Me.tpParametros.Controls.Add(Me.Panel1)
        Me.tpParametros.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpParametros.Location = New System.Drawing.Point(4, 23)
        Me.tpParametros.Name = "tpParametros"
        Me.tpParametros.Padding = New System.Windows.Forms.Padding(3)
        Me.tpParametros.Size = New System.Drawing.Size(1074, 367)
        Me.tpParametros.TabIndex = 1
        Me.tpParametros.Text = "Parámetros"
        Me.tpParametros.UseVisualStyleBackColor = True
        '
        'dgParametros
        '
        Me.dgParametros.AllowDrop = True
        Me.dgParametros.AllowUserToAddRows = False
        Me.dgParametros.AllowUserToResizeRows = False
        Me.dgParametros.BackgroundColor = System.Drawing.Color.White
        Me.dgParametros.ColumnHeadersHeight = 21
        Me.dgParametros.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNParametro, Me.cTipoParametro, Me.cParametro, Me.cProcesoParametro})
        Me.dgParametros.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgParametros.Location = New System.Drawing.Point(3, 3)
        Me.dgParametros.Name = "dgParametros"
        Me.dgParametros.RowHeadersWidth = 43
        Me.dgParametros.Size = New System.Drawing.Size(1027, 361)
        Me.dgParametros.TabIndex = 220
        '
        'cNParametro
        '
        Me.cNParametro.HeaderText = "Cod."
        Me.cNParametro.Name = "cNParametro"
        Me.cNParametro.ReadOnly = True
        Me.cNParametro.Visible = False
        '
        'cTipoParametro
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle21.NullValue = "SI / NO"
        Me.cTipoParametro.DefaultCellStyle = DataGridViewCellStyle21
        Me.cTipoParametro.HeaderText = "Tipo"
        Me.cTipoParametro.Name = "cTipoParametro"
        Me.cTipoParametro.ReadOnly = True
        Me.cTipoParametro.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cTipoParametro.Width = 120
        '
        'cParametro
        '
        Me.cParametro.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cParametro.DefaultCellStyle = DataGridViewCellStyle22
        Me.cParametro.HeaderText = "Parámetro"
        Me.cParametro.Name = "cParametro"
        Me.cParametro.ReadOnly = True
        '
        'cProcesoParametro
        '
        Me.cProcesoParametro.HeaderText = "Proceso"
        Me.cProcesoParametro.Name = "cProcesoParametro"
        Me.cProcesoParametro.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cProcesoParametro.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cProcesoParametro.Width = 250
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnMasParametro)
        Me.Panel1.Controls.Add(Me.btnMenosParametro)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(1030, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(41, 361)
        Me.Panel1.TabIndex = 221
        '
        'tpNivelesSaldo
        '
        Me.tpNivelesSaldo.Controls.Add(Me.dgNivelSaldo)
        Me.tpNivelesSaldo.Controls.Add(Me.Panel2)
        Me.tpNivelesSaldo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpNivelesSaldo.Location = New System.Drawing.Point(4, 23)
        Me.tpNivelesSaldo.Name = "tpNivelesSaldo"
        Me.tpNivelesSaldo.Padding = New System.Windows.Forms.Padding(3)
        Me.tpNivelesSaldo.Size = New System.Drawing.Size(1074, 367)
        Me.tpNivelesSaldo.TabIndex = 2
        Me.tpNivelesSaldo.Text = "Niveles de Saldo"
        Me.tpNivelesSaldo.UseVisualStyleBackColor = True
        '
        'dgNivelSaldo
        '
        Me.dgNivelSaldo.AllowDrop = True
        Me.dgNivelSaldo.AllowUserToAddRows = False
        Me.dgNivelSaldo.AllowUserToResizeRows = False
        Me.dgNivelSaldo.BackgroundColor = System.Drawing.Color.White
        Me.dgNivelSaldo.ColumnHeadersHeight = 21
        Me.dgNivelSaldo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNNivelSaldo, Me.cNivelSaldo})
        Me.dgNivelSaldo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgNivelSaldo.Location = New System.Drawing.Point(3, 3)
        Me.dgNivelSaldo.Name = "dgNivelSaldo"
        Me.dgNivelSaldo.RowHeadersWidth = 43
        Me.dgNivelSaldo.Size = New System.Drawing.Size(1027, 361)
        Me.dgNivelSaldo.TabIndex = 222
        '
        'cNNivelSaldo
        '
        Me.cNNivelSaldo.HeaderText = "NNivelSaldo"
        Me.cNNivelSaldo.Name = "cNNivelSaldo"
        Me.cNNivelSaldo.ReadOnly = True
        Me.cNNivelSaldo.Visible = False
        '
        'cNivelSaldo
        '
        Me.cNivelSaldo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cNivelSaldo.HeaderText = "Nivel Saldo"
        Me.cNivelSaldo.Name = "cNivelSaldo"
        Me.cNivelSaldo.ReadOnly = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnMasNivelSaldo)
        Me.Panel2.Controls.Add(Me.btnMenosNivelSaldo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(1030, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(41, 361)
        Me.Panel2.TabIndex = 223
        '
        'btnMasNivelSaldo
        '
        Me.btnMasNivelSaldo.BackColor = System.Drawing.Color.White
        Me.btnMasNivelSaldo.Enabled = False
        Me.btnMasNivelSaldo.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMasNivelSaldo.ForeColor = System.Drawing.Color.Green
        Me.btnMasNivelSaldo.Image = CType(resources.GetObject("btnMasNivelSaldo.Image"), System.Drawing.Image)
        Me.btnMasNivelSaldo.Location = New System.Drawing.Point(5, 0)
        Me.btnMasNivelSaldo.Name = "btnMasNivelSaldo"
        Me.btnMasNivelSaldo.Size = New System.Drawing.Size(31, 27)
        Me.btnMasNivelSaldo.TabIndex = 167
        Me.btnMasNivelSaldo.TabStop = False
        Me.btnMasNivelSaldo.UseVisualStyleBackColor = False
        '
        'btnMenosNivelSaldo
        '
        Me.btnMenosNivelSaldo.BackColor = System.Drawing.Color.White
        Me.btnMenosNivelSaldo.Enabled = False
        Me.btnMenosNivelSaldo.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenosNivelSaldo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMenosNivelSaldo.Image = CType(resources.GetObject("btnMenosNivelSaldo.Image"), System.Drawing.Image)
        Me.btnMenosNivelSaldo.Location = New System.Drawing.Point(5, 30)
        Me.btnMenosNivelSaldo.Name = "btnMenosNivelSaldo"
        Me.btnMenosNivelSaldo.Size = New System.Drawing.Size(31, 27)
        Me.btnMenosNivelSaldo.TabIndex = 168
        Me.btnMenosNivelSaldo.TabStop = False
        Me.btnMenosNivelSaldo.UseVisualStyleBackColor = False
        '
        'tpMaquinas
        '
        Me.tpMaquinas.Controls.Add(Me.dgMaquinas)
        Me.tpMaquinas.Controls.Add(Me.Panel5)
        Me.tpMaquinas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpMaquinas.Location = New System.Drawing.Point(4, 23)
        Me.tpMaquinas.Name = "tpMaquinas"
        Me.tpMaquinas.Padding = New System.Windows.Forms.Padding(3)
        Me.tpMaquinas.Size = New System.Drawing.Size(1074, 367)
        Me.tpMaquinas.TabIndex = 4
        Me.tpMaquinas.Text = "Máquinas"
        Me.tpMaquinas.UseVisualStyleBackColor = True
        '
        'dgMaquinas
        '
        Me.dgMaquinas.AllowDrop = True
        Me.dgMaquinas.AllowUserToAddRows = False
        Me.dgMaquinas.AllowUserToResizeRows = False
        Me.dgMaquinas.BackgroundColor = System.Drawing.Color.White
        Me.dgMaquinas.ColumnHeadersHeight = 21
        Me.dgMaquinas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNMaquina, Me.cMaquina, Me.cProcesoMaquina})
        Me.dgMaquinas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMaquinas.Location = New System.Drawing.Point(3, 3)
        Me.dgMaquinas.Name = "dgMaquinas"
        Me.dgMaquinas.RowHeadersWidth = 43
        Me.dgMaquinas.Size = New System.Drawing.Size(1027, 361)
        Me.dgMaquinas.TabIndex = 226
        '
        'cNMaquina
        '
        Me.cNMaquina.HeaderText = "Cod."
        Me.cNMaquina.Name = "cNMaquina"
        Me.cNMaquina.ReadOnly = True
        Me.cNMaquina.Visible = False
        '
        'cMaquina
        '
        Me.cMaquina.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cMaquina.DefaultCellStyle = DataGridViewCellStyle23
        Me.cMaquina.HeaderText = "Máquina"
        Me.cMaquina.Name = "cMaquina"
        Me.cMaquina.ReadOnly = True
        '
        'cProcesoMaquina
        '
        Me.cProcesoMaquina.HeaderText = "Proceso"
        Me.cProcesoMaquina.Name = "cProcesoMaquina"
        Me.cProcesoMaquina.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cProcesoMaquina.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cProcesoMaquina.Width = 250
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.btnMasMaquina)
        Me.Panel5.Controls.Add(Me.btnMenosMaquina)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(1030, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(41, 361)
        Me.Panel5.TabIndex = 225
        '
        'btnMasMaquina
        '
        Me.btnMasMaquina.BackColor = System.Drawing.Color.White
        Me.btnMasMaquina.Enabled = False
        Me.btnMasMaquina.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMasMaquina.ForeColor = System.Drawing.Color.Green
        Me.btnMasMaquina.Image = CType(resources.GetObject("btnMasMaquina.Image"), System.Drawing.Image)
        Me.btnMasMaquina.Location = New System.Drawing.Point(5, 0)
        Me.btnMasMaquina.Name = "btnMasMaquina"
        Me.btnMasMaquina.Size = New System.Drawing.Size(31, 27)
        Me.btnMasMaquina.TabIndex = 167
        Me.btnMasMaquina.TabStop = False
        Me.btnMasMaquina.UseVisualStyleBackColor = False
        '
        'btnMenosMaquina
        '
        Me.btnMenosMaquina.BackColor = System.Drawing.Color.White
        Me.btnMenosMaquina.Enabled = False
        Me.btnMenosMaquina.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenosMaquina.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMenosMaquina.Image = CType(resources.GetObject("btnMenosMaquina.Image"), System.Drawing.Image)
        Me.btnMenosMaquina.Location = New System.Drawing.Point(5, 30)
        Me.btnMenosMaquina.Name = "btnMenosMaquina"
        Me.btnMenosMaquina.Size = New System.Drawing.Size(31, 27)
        Me.btnMenosMaquina.TabIndex = 168
        Me.btnMenosMaquina.TabStop = False
        Me.btnMenosMaquina.UseVisualStyleBackColor = False
        '
        'tpConsumoMP
        '
        Me.tpConsumoMP.Controls.Add(Me.GroupBox2)
        Me.tpConsumoMP.Location = New System.Drawing.Point(4, 23)
        Me.tpConsumoMP.Name = "tpConsumoMP"
        Me.tpConsumoMP.Size = New System.Drawing.Size(1074, 367)
        Me.tpConsumoMP.TabIndex = 5
        Me.tpConsumoMP.Text = "Consumo M.P."
        Me.tpConsumoMP.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chConsumoAutomaticoMP)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(744, 52)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'chConsumoAutomaticoMP
        '
        Me.chConsumoAutomaticoMP.AutoSize = True
        Me.chConsumoAutomaticoMP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chConsumoAutomaticoMP.Location = New System.Drawing.Point(19, 21)
        Me.chConsumoAutomaticoMP.Name = "chConsumoAutomaticoMP"
        Me.chConsumoAutomaticoMP.Size = New System.Drawing.Size(243, 17)
        Me.chConsumoAutomaticoMP.TabIndex = 0
        Me.chConsumoAutomaticoMP.Text = "Consumo Automático Materias Primas"
        Me.chConsumoAutomaticoMP.UseVisualStyleBackColor = True
        '
        'Tabla1
        '
        Me.Tabla1.Controls.Add(Me.Panel3)
        Me.Tabla1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla1.Location = New System.Drawing.Point(0, 427)
        Me.Tabla1.Name = "Tabla1"
        Me.Tabla1.Size = New System.Drawing.Size(1137, 213)
        Me.Tabla1.TabIndex = 3
        Me.Tabla1.TabStop = False
        Me.Tabla1.Text = "Listado Plantillas Producción"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Tabla)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(3, 17)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1131, 193)
        Me.Panel3.TabIndex = 0
        '
        'Tabla
        '
        Me.Tabla.AllowUserToAddRows = False
        Me.Tabla.AllowUserToDeleteRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.AliceBlue
        Me.Tabla.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.Tabla.BackgroundColor = System.Drawing.Color.White
        Me.Tabla.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNPlantilla, Me.cPlantilla})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Location = New System.Drawing.Point(0, 0)
        Me.Tabla.MultiSelect = False
        Me.Tabla.Name = "Tabla"
        Me.Tabla.ReadOnly = True
        Me.Tabla.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Tabla.Size = New System.Drawing.Size(1131, 193)
        Me.Tabla.TabIndex = 1
        '
        'cNPlantilla
        '
        Me.cNPlantilla.DataPropertyName = "NPlantilla"
        Me.cNPlantilla.HeaderText = "NPlantilla"
        Me.cNPlantilla.Name = "cNPlantilla"
        Me.cNPlantilla.ReadOnly = True
        Me.cNPlantilla.Visible = False
        '
        'cPlantilla
        '
        Me.cPlantilla.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cPlantilla.DataPropertyName = "Plantilla"
        Me.cPlantilla.HeaderText = "Plantilla"
        Me.cPlantilla.Name = "cPlantilla"
        Me.cPlantilla.ReadOnly = True
        '
        'Barra
        '
        Me.Barra.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Barra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar, Me.btnEliminar})
        Me.Barra.Location = New System.Drawing.Point(0, 0)
        Me.Barra.Name = "Barra"
        Me.Barra.Padding = New System.Windows.Forms.Padding(8, 5, 5, 5)
        Me.Barra.Size = New System.Drawing.Size(1137, 33)
        Me.Barra.TabIndex = 0
        Me.Barra.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(23, 20)
        Me.btnCerrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 23)
        '
        'btnNuevo
        '
        Me.btnNuevo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevo.Image = CType(resources.GetObject("btnNuevo.Image"), System.Drawing.Image)
        Me.btnNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(23, 20)
        Me.btnNuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnNuevo.ToolTipText = "Nuevo (F2)"
        '
        'btnModificar
        '
        Me.btnModificar.Enabled = False
        Me.btnModificar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificar.Image = CType(resources.GetObject("btnModificar.Image"), System.Drawing.Image)
        Me.btnModificar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(23, 20)
        Me.btnModificar.Tag = ""
        Me.btnModificar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnModificar.ToolTipText = "Modificar (F3)"
        '
        'btnGuardar
        '
        Me.btnGuardar.Enabled = False
        Me.btnGuardar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(23, 20)
        Me.btnGuardar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnGuardar.ToolTipText = "Guardar (F5)"
        '
        'btnCancelar
        '
        Me.btnCancelar.Enabled = False
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(23, 20)
        Me.btnCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCancelar.ToolTipText = "Cancela los cambios realizados y vuelve al estado inicial (ESC)"
        '
        'btnEliminar
        '
        Me.btnEliminar.Enabled = False
        Me.btnEliminar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(23, 20)
        Me.btnEliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnEliminar.ToolTipText = "Eliminar (F6)"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Descripción"
        Me.DataGridViewTextBoxColumn1.MaxInputLength = 100
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 300
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.NullValue = "SI / NO"
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn2.HeaderText = "Cod."
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn3.HeaderText = "Descripción"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 300
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn4.HeaderText = "Grupo"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn4.Width = 200
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn5.HeaderText = "Parámetro"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "NNivelSaldo"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn7.HeaderText = "Nivel Saldo"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "NPlantilla"
        Me.DataGridViewTextBoxColumn8.HeaderText = "NPlantilla"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Plantilla"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Plantilla"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'cNProceso
        '
        Me.cNProceso.HeaderText = "NProceso"
        Me.cNProceso.Name = "cNProceso"
        Me.cNProceso.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNProceso.Visible = False
        '
        'cProceso
        '
        Me.cProceso.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cProceso.HeaderText = "Proceso"
        Me.cProceso.Name = "cProceso"
        Me.cProceso.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cProceso.Width = 58
        '
        'cTipoProceso
        '
        Me.cTipoProceso.HeaderText = "Tipo Proceso"
        Me.cTipoProceso.Name = "cTipoProceso"
        Me.cTipoProceso.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cTipoProceso.Width = 70
        '
        'cCreacion
        '
        Me.cCreacion.HeaderText = "Creación Artículo"
        Me.cCreacion.Name = "cCreacion"
        Me.cCreacion.Width = 60
        '
        'cValidacion
        '
        Me.cValidacion.HeaderText = "Validación"
        Me.cValidacion.Name = "cValidacion"
        Me.cValidacion.Width = 70
        '
        'cEnvase1
        '
        Me.cEnvase1.HeaderText = "Envase 1:"
        Me.cEnvase1.Name = "cEnvase1"
        Me.cEnvase1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cEnvase1.Width = 80
        '
        'cModEnvase1
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.NullValue = "..."
        Me.cModEnvase1.DefaultCellStyle = DataGridViewCellStyle4
        Me.cModEnvase1.HeaderText = ""
        Me.cModEnvase1.Name = "cModEnvase1"
        Me.cModEnvase1.Text = "..."
        Me.cModEnvase1.Width = 35
        '
        'cEnvase2
        '
        Me.cEnvase2.HeaderText = "Envase 2:"
        Me.cEnvase2.Name = "cEnvase2"
        Me.cEnvase2.Width = 80
        '
        'cModEnvase2
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.NullValue = "..."
        Me.cModEnvase2.DefaultCellStyle = DataGridViewCellStyle6
        Me.cModEnvase2.HeaderText = ""
        Me.cModEnvase2.Name = "cModEnvase2"
        Me.cModEnvase2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cModEnvase2.Text = "..."
        Me.cModEnvase2.Width = 35
        '
        'cEnvase3
        '
        Me.cEnvase3.HeaderText = "Envase 3:"
        Me.cEnvase3.Name = "cEnvase3"
        Me.cEnvase3.Width = 80
        '
        'cModEnvase3
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.NullValue = "..."
        Me.cModEnvase3.DefaultCellStyle = DataGridViewCellStyle7
        Me.cModEnvase3.HeaderText = ""
        Me.cModEnvase3.Name = "cModEnvase3"
        Me.cModEnvase3.Text = "..."
        Me.cModEnvase3.Width = 35
        '
        'cFinalizacion
        '
        Me.cFinalizacion.HeaderText = "Finaliz.. Artículo"
        Me.cFinalizacion.Name = "cFinalizacion"
        Me.cFinalizacion.Width = 60
        '
        'cEtiquetado
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.NullValue = "..."
        Me.cEtiquetado.DefaultCellStyle = DataGridViewCellStyle8
        Me.cEtiquetado.HeaderText = "Etiquetado"
        Me.cEtiquetado.Name = "cEtiquetado"
        Me.cEtiquetado.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cEtiquetado.Text = "..."
        Me.cEtiquetado.Width = 70
        '
        'cConexionMaquinas
        '
        Me.cConexionMaquinas.HeaderText = "Conexión Máquinas"
        Me.cConexionMaquinas.Name = "cConexionMaquinas"
        Me.cConexionMaquinas.Width = 65
        '
        'cEspecificarUnidadesMolde
        '
        Me.cEspecificarUnidadesMolde.HeaderText = "Espec. Uds/Molde"
        Me.cEspecificarUnidadesMolde.Name = "cEspecificarUnidadesMolde"
        Me.cEspecificarUnidadesMolde.Width = 70
        '
        'cOcultarNivelesSaldo
        '
        Me.cOcultarNivelesSaldo.HeaderText = "Ocultar Niveles Saldo"
        Me.cOcultarNivelesSaldo.Name = "cOcultarNivelesSaldo"
        Me.cOcultarNivelesSaldo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cOcultarNivelesSaldo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cOcultarNivelesSaldo.Width = 70
        '
        'cEspecificarMotivoSaldo
        '
        Me.cEspecificarMotivoSaldo.HeaderText = "Especificar Motivo Saldo"
        Me.cEspecificarMotivoSaldo.Name = "cEspecificarMotivoSaldo"
        Me.cEspecificarMotivoSaldo.Width = 70
        '
        'dlgAsociacionParametrosProcesosProduccion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1137, 640)
        Me.ControlBox = False
        Me.Controls.Add(Me.Tabla1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Barra)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "dlgAsociacionParametrosProcesosProduccion"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuración Plantillas de Producción"
        Me.TabControl1.ResumeLayout(False)
        Me.tpGeneral.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tpProcesos.ResumeLayout(False)
        CType(Me.dgFasesProceso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.tpParametros.ResumeLayout(False)
        CType(Me.dgParametros, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.tpNivelesSaldo.ResumeLayout(False)
        CType(Me.dgNivelSaldo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.tpMaquinas.ResumeLayout(False)
        CType(Me.dgMaquinas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.tpConsumoMP.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Tabla1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Barra.ResumeLayout(False)
        Me.Barra.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
