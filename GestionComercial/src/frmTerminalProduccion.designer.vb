Partial Class frmTerminalProduccion
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTerminalProduccion))
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.dgOperarios = New System.Windows.Forms.DataGridView
        Me.cDetalleOperario = New System.Windows.Forms.DataGridViewButtonColumn
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.btnFinalizarJornada = New System.Windows.Forms.Button
        Me.btnEntrada = New System.Windows.Forms.Button
        Me.btnSalida = New System.Windows.Forms.Button
        Me.dgProcesos = New System.Windows.Forms.DataGridView
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.btnCambioEstadoProceso = New System.Windows.Forms.Button
        Me.btnVerParametros = New System.Windows.Forms.Button
        Me.btnAbrirProceso = New System.Windows.Forms.Button
        Me.dgArticulos = New System.Windows.Forms.DataGridView
        Me.tmrActualizacion = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.lbFecha = New System.Windows.Forms.Label
        Me.btnSalir = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ArchivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConfiguraciónToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.dgTareas = New System.Windows.Forms.DataGridView
        Me.dgOrdenes = New System.Windows.Forms.DataGridView
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnControlMaquinas = New System.Windows.Forms.Button
        Me.btnCambioEstadoOrden = New System.Windows.Forms.Button
        Me.btnVerMateriasPrimas = New System.Windows.Forms.Button
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label5 = New System.Windows.Forms.Label
        Me.cbEstado = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtDescripcion = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbTipo = New System.Windows.Forms.ComboBox
        Me.txtObservacionesTarea = New System.Windows.Forms.TextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnConsumoMateriasPrimasArticulo = New System.Windows.Forms.Button
        Me.lbTitulo = New System.Windows.Forms.Label
        Me.PuertoSerie = New System.IO.Ports.SerialPort(Me.components)
        Me.tmrLectorCodigosBarras = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.lbStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.lbEstadoBascula = New System.Windows.Forms.ToolStripStatusLabel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.tmrLector = New System.Windows.Forms.Timer(Me.components)
        Me.tmrBascula = New System.Windows.Forms.Timer(Me.components)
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
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNTarea = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cFechaTarea = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cDescripcionTarea = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cColorFilaTarea = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNOrden = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cFecha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCliente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cColorFila = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cIdLinea = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cColor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTalla = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CMedida = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cOperario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNOperario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNProceso = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cProceso = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cEstadoProceso = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel2.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.dgOperarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.dgProcesos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.dgArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.dgTareas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgOrdenes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.SplitContainer2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(366, 665)
        Me.Panel2.TabIndex = 1
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.dgOperarios)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel6)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.dgProcesos)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel5)
        Me.SplitContainer2.Size = New System.Drawing.Size(366, 665)
        Me.SplitContainer2.SplitterDistance = 321
        Me.SplitContainer2.TabIndex = 149
        '
        'dgOperarios
        '
        Me.dgOperarios.AllowUserToAddRows = False
        Me.dgOperarios.AllowUserToDeleteRows = False
        Me.dgOperarios.AllowUserToResizeColumns = False
        Me.dgOperarios.AllowUserToResizeRows = False
        Me.dgOperarios.BackgroundColor = System.Drawing.Color.White
        Me.dgOperarios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgOperarios.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cOperario, Me.cNOperario, Me.cDetalleOperario})
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.LightGreen
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgOperarios.DefaultCellStyle = DataGridViewCellStyle29
        Me.dgOperarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgOperarios.Location = New System.Drawing.Point(0, 32)
        Me.dgOperarios.MultiSelect = False
        Me.dgOperarios.Name = "dgOperarios"
        Me.dgOperarios.RowHeadersVisible = False
        Me.dgOperarios.RowHeadersWidth = 43
        Me.dgOperarios.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgOperarios.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgOperarios.RowTemplate.Height = 30
        Me.dgOperarios.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgOperarios.Size = New System.Drawing.Size(366, 237)
        Me.dgOperarios.TabIndex = 150
        '
        'cDetalleOperario
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.NullValue = "Ver Detalle"
        Me.cDetalleOperario.DefaultCellStyle = DataGridViewCellStyle30
        Me.cDetalleOperario.HeaderText = ""
        Me.cDetalleOperario.Name = "cDetalleOperario"
        Me.cDetalleOperario.Width = 85
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.LightBlue
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(366, 32)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "OPERARIOS VALIDADOS"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.btnFinalizarJornada)
        Me.Panel6.Controls.Add(Me.btnEntrada)
        Me.Panel6.Controls.Add(Me.btnSalida)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 269)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(366, 52)
        Me.Panel6.TabIndex = 147
        '
        'btnFinalizarJornada
        '
        Me.btnFinalizarJornada.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFinalizarJornada.Image = CType(resources.GetObject("btnFinalizarJornada.Image"), System.Drawing.Image)
        Me.btnFinalizarJornada.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFinalizarJornada.Location = New System.Drawing.Point(245, 2)
        Me.btnFinalizarJornada.Name = "btnFinalizarJornada"
        Me.btnFinalizarJornada.Size = New System.Drawing.Size(115, 46)
        Me.btnFinalizarJornada.TabIndex = 150
        Me.btnFinalizarJornada.Text = "Finalizar Jornada"
        Me.btnFinalizarJornada.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFinalizarJornada.UseVisualStyleBackColor = True
        '
        'btnEntrada
        '
        Me.btnEntrada.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEntrada.Image = CType(resources.GetObject("btnEntrada.Image"), System.Drawing.Image)
        Me.btnEntrada.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEntrada.Location = New System.Drawing.Point(3, 2)
        Me.btnEntrada.Name = "btnEntrada"
        Me.btnEntrada.Size = New System.Drawing.Size(115, 46)
        Me.btnEntrada.TabIndex = 147
        Me.btnEntrada.Text = "Entrada"
        Me.btnEntrada.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEntrada.UseVisualStyleBackColor = True
        '
        'btnSalida
        '
        Me.btnSalida.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalida.Image = CType(resources.GetObject("btnSalida.Image"), System.Drawing.Image)
        Me.btnSalida.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSalida.Location = New System.Drawing.Point(124, 2)
        Me.btnSalida.Name = "btnSalida"
        Me.btnSalida.Size = New System.Drawing.Size(115, 46)
        Me.btnSalida.TabIndex = 148
        Me.btnSalida.Text = "Salida"
        Me.btnSalida.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSalida.UseVisualStyleBackColor = True
        '
        'dgProcesos
        '
        Me.dgProcesos.AllowUserToAddRows = False
        Me.dgProcesos.AllowUserToDeleteRows = False
        Me.dgProcesos.AllowUserToResizeColumns = False
        Me.dgProcesos.AllowUserToResizeRows = False
        Me.dgProcesos.BackgroundColor = System.Drawing.Color.White
        Me.dgProcesos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgProcesos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNProceso, Me.cProceso, Me.cEstadoProceso})
        Me.dgProcesos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgProcesos.Location = New System.Drawing.Point(0, 32)
        Me.dgProcesos.MultiSelect = False
        Me.dgProcesos.Name = "dgProcesos"
        Me.dgProcesos.RowHeadersVisible = False
        Me.dgProcesos.RowHeadersWidth = 43
        Me.dgProcesos.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgProcesos.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgProcesos.RowTemplate.Height = 30
        Me.dgProcesos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgProcesos.Size = New System.Drawing.Size(366, 256)
        Me.dgProcesos.TabIndex = 147
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.LightBlue
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(366, 32)
        Me.Label2.TabIndex = 148
        Me.Label2.Text = "PROCESOS ARTÍCULO"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.btnCambioEstadoProceso)
        Me.Panel5.Controls.Add(Me.btnVerParametros)
        Me.Panel5.Controls.Add(Me.btnAbrirProceso)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 288)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(366, 52)
        Me.Panel5.TabIndex = 146
        '
        'btnCambioEstadoProceso
        '
        Me.btnCambioEstadoProceso.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambioEstadoProceso.Image = CType(resources.GetObject("btnCambioEstadoProceso.Image"), System.Drawing.Image)
        Me.btnCambioEstadoProceso.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCambioEstadoProceso.Location = New System.Drawing.Point(245, 2)
        Me.btnCambioEstadoProceso.Name = "btnCambioEstadoProceso"
        Me.btnCambioEstadoProceso.Size = New System.Drawing.Size(115, 46)
        Me.btnCambioEstadoProceso.TabIndex = 147
        Me.btnCambioEstadoProceso.Text = "Cambio Estado"
        Me.btnCambioEstadoProceso.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCambioEstadoProceso.UseVisualStyleBackColor = True
        '
        'btnVerParametros
        '
        Me.btnVerParametros.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerParametros.Image = CType(resources.GetObject("btnVerParametros.Image"), System.Drawing.Image)
        Me.btnVerParametros.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerParametros.Location = New System.Drawing.Point(3, 2)
        Me.btnVerParametros.Name = "btnVerParametros"
        Me.btnVerParametros.Size = New System.Drawing.Size(115, 46)
        Me.btnVerParametros.TabIndex = 146
        Me.btnVerParametros.Text = "Ver Parametr."
        Me.btnVerParametros.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVerParametros.UseVisualStyleBackColor = True
        '
        'btnAbrirProceso
        '
        Me.btnAbrirProceso.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbrirProceso.Image = CType(resources.GetObject("btnAbrirProceso.Image"), System.Drawing.Image)
        Me.btnAbrirProceso.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAbrirProceso.Location = New System.Drawing.Point(124, 2)
        Me.btnAbrirProceso.Name = "btnAbrirProceso"
        Me.btnAbrirProceso.Size = New System.Drawing.Size(115, 46)
        Me.btnAbrirProceso.TabIndex = 144
        Me.btnAbrirProceso.Text = "                 Ver       Proceso"
        Me.btnAbrirProceso.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAbrirProceso.UseVisualStyleBackColor = True
        '
        'dgArticulos
        '
        Me.dgArticulos.AllowUserToAddRows = False
        Me.dgArticulos.AllowUserToDeleteRows = False
        Me.dgArticulos.AllowUserToResizeColumns = False
        Me.dgArticulos.AllowUserToResizeRows = False
        Me.dgArticulos.BackgroundColor = System.Drawing.Color.White
        Me.dgArticulos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgArticulos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cIdLinea, Me.cReferencia, Me.cArticulo, Me.cColor, Me.cTalla, Me.cCantidad, Me.CMedida})
        Me.dgArticulos.Location = New System.Drawing.Point(0, 32)
        Me.dgArticulos.MultiSelect = False
        Me.dgArticulos.Name = "dgArticulos"
        Me.dgArticulos.RowHeadersVisible = False
        Me.dgArticulos.RowHeadersWidth = 43
        Me.dgArticulos.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgArticulos.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgArticulos.RowTemplate.Height = 30
        Me.dgArticulos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgArticulos.Size = New System.Drawing.Size(648, 111)
        Me.dgArticulos.TabIndex = 7
        '
        'tmrActualizacion
        '
        Me.tmrActualizacion.Enabled = True
        Me.tmrActualizacion.Interval = 60000
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.lbFecha)
        Me.Panel8.Controls.Add(Me.btnSalir)
        Me.Panel8.Controls.Add(Me.MenuStrip1)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1018, 75)
        Me.Panel8.TabIndex = 144
        '
        'lbFecha
        '
        Me.lbFecha.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lbFecha.AutoSize = True
        Me.lbFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFecha.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFecha.Location = New System.Drawing.Point(806, 32)
        Me.lbFecha.Name = "lbFecha"
        Me.lbFecha.Size = New System.Drawing.Size(205, 31)
        Me.lbFecha.TabIndex = 148
        Me.lbFecha.Text = "01/01/1900 00:00"
        '
        'btnSalir
        '
        Me.btnSalir.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSalir.Location = New System.Drawing.Point(3, 25)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(103, 46)
        Me.btnSalir.TabIndex = 146
        Me.btnSalir.Text = "Cerrar"
        Me.btnSalir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSalir.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchivoToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1018, 24)
        Me.MenuStrip1.TabIndex = 147
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ArchivoToolStripMenuItem
        '
        Me.ArchivoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfiguraciónToolStripMenuItem})
        Me.ArchivoToolStripMenuItem.Name = "ArchivoToolStripMenuItem"
        Me.ArchivoToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.ArchivoToolStripMenuItem.Text = "Archivo"
        '
        'ConfiguraciónToolStripMenuItem
        '
        Me.ConfiguraciónToolStripMenuItem.Image = CType(resources.GetObject("ConfiguraciónToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ConfiguraciónToolStripMenuItem.Name = "ConfiguraciónToolStripMenuItem"
        Me.ConfiguraciónToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.ConfiguraciónToolStripMenuItem.Text = "Configuración"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.SplitContainer3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(648, 665)
        Me.Panel1.TabIndex = 1
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.dgTareas)
        Me.SplitContainer3.Panel1.Controls.Add(Me.dgOrdenes)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Panel4)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Panel7)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.txtObservacionesTarea)
        Me.SplitContainer3.Panel2.Controls.Add(Me.dgArticulos)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Panel3)
        Me.SplitContainer3.Panel2.Controls.Add(Me.lbTitulo)
        Me.SplitContainer3.Size = New System.Drawing.Size(648, 665)
        Me.SplitContainer3.SplitterDistance = 321
        Me.SplitContainer3.TabIndex = 151
        '
        'dgTareas
        '
        Me.dgTareas.AllowUserToAddRows = False
        Me.dgTareas.AllowUserToDeleteRows = False
        Me.dgTareas.AllowUserToResizeColumns = False
        Me.dgTareas.AllowUserToResizeRows = False
        Me.dgTareas.BackgroundColor = System.Drawing.Color.White
        Me.dgTareas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTareas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNTarea, Me.cFechaTarea, Me.cDescripcionTarea, Me.cColorFilaTarea})
        Me.dgTareas.Location = New System.Drawing.Point(3, 199)
        Me.dgTareas.MultiSelect = False
        Me.dgTareas.Name = "dgTareas"
        Me.dgTareas.ReadOnly = True
        Me.dgTareas.RowHeadersVisible = False
        Me.dgTareas.RowTemplate.Height = 30
        Me.dgTareas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgTareas.Size = New System.Drawing.Size(642, 64)
        Me.dgTareas.TabIndex = 4
        '
        'dgOrdenes
        '
        Me.dgOrdenes.AllowUserToAddRows = False
        Me.dgOrdenes.AllowUserToDeleteRows = False
        Me.dgOrdenes.AllowUserToResizeColumns = False
        Me.dgOrdenes.AllowUserToResizeRows = False
        Me.dgOrdenes.BackgroundColor = System.Drawing.Color.White
        Me.dgOrdenes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgOrdenes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNOrden, Me.cFecha, Me.cDescripcion, Me.cCliente, Me.cColorFila})
        Me.dgOrdenes.Location = New System.Drawing.Point(3, 97)
        Me.dgOrdenes.MultiSelect = False
        Me.dgOrdenes.Name = "dgOrdenes"
        Me.dgOrdenes.ReadOnly = True
        Me.dgOrdenes.RowHeadersVisible = False
        Me.dgOrdenes.RowTemplate.Height = 30
        Me.dgOrdenes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgOrdenes.Size = New System.Drawing.Size(642, 82)
        Me.dgOrdenes.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.btnControlMaquinas)
        Me.Panel4.Controls.Add(Me.btnCambioEstadoOrden)
        Me.Panel4.Controls.Add(Me.btnVerMateriasPrimas)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 269)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(648, 52)
        Me.Panel4.TabIndex = 2
        '
        'btnControlMaquinas
        '
        Me.btnControlMaquinas.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnControlMaquinas.Image = CType(resources.GetObject("btnControlMaquinas.Image"), System.Drawing.Image)
        Me.btnControlMaquinas.Location = New System.Drawing.Point(275, 2)
        Me.btnControlMaquinas.Name = "btnControlMaquinas"
        Me.btnControlMaquinas.Size = New System.Drawing.Size(130, 46)
        Me.btnControlMaquinas.TabIndex = 147
        Me.btnControlMaquinas.Text = "Contol Máquinas"
        Me.btnControlMaquinas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnControlMaquinas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnControlMaquinas.UseVisualStyleBackColor = True
        Me.btnControlMaquinas.Visible = False
        '
        'btnCambioEstadoOrden
        '
        Me.btnCambioEstadoOrden.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambioEstadoOrden.Image = CType(resources.GetObject("btnCambioEstadoOrden.Image"), System.Drawing.Image)
        Me.btnCambioEstadoOrden.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCambioEstadoOrden.Location = New System.Drawing.Point(3, 1)
        Me.btnCambioEstadoOrden.Name = "btnCambioEstadoOrden"
        Me.btnCambioEstadoOrden.Size = New System.Drawing.Size(130, 46)
        Me.btnCambioEstadoOrden.TabIndex = 146
        Me.btnCambioEstadoOrden.Text = "Cambio   Estado"
        Me.btnCambioEstadoOrden.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCambioEstadoOrden.UseVisualStyleBackColor = True
        '
        'btnVerMateriasPrimas
        '
        Me.btnVerMateriasPrimas.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerMateriasPrimas.Image = CType(resources.GetObject("btnVerMateriasPrimas.Image"), System.Drawing.Image)
        Me.btnVerMateriasPrimas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerMateriasPrimas.Location = New System.Drawing.Point(139, 1)
        Me.btnVerMateriasPrimas.Name = "btnVerMateriasPrimas"
        Me.btnVerMateriasPrimas.Size = New System.Drawing.Size(130, 46)
        Me.btnVerMateriasPrimas.TabIndex = 145
        Me.btnVerMateriasPrimas.Text = "          Resumen           M.P."
        Me.btnVerMateriasPrimas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVerMateriasPrimas.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.LightBlue
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(648, 71)
        Me.Panel7.TabIndex = 3
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 115.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 231.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cbEstado, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDescripcion, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cbTipo, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(646, 73)
        Me.TableLayoutPanel1.TabIndex = 176
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(54, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 32)
        Me.Label5.TabIndex = 173
        Me.Label5.Text = "Tipo:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbEstado
        '
        Me.cbEstado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEstado.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEstado.FormattingEnabled = True
        Me.cbEstado.Location = New System.Drawing.Point(418, 3)
        Me.cbEstado.Name = "cbEstado"
        Me.cbEstado.Size = New System.Drawing.Size(225, 27)
        Me.cbEstado.TabIndex = 170
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(325, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 32)
        Me.Label3.TabIndex = 171
        Me.Label3.Text = "Estado:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescripcion
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtDescripcion, 3)
        Me.txtDescripcion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDescripcion.Location = New System.Drawing.Point(118, 35)
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Size = New System.Drawing.Size(525, 28)
        Me.txtDescripcion.TabIndex = 175
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 32)
        Me.Label4.TabIndex = 174
        Me.Label4.Text = "Descripción:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbTipo
        '
        Me.cbTipo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipo.FormattingEnabled = True
        Me.cbTipo.Items.AddRange(New Object() {"ÓRDENES", "TAREAS"})
        Me.cbTipo.Location = New System.Drawing.Point(118, 3)
        Me.cbTipo.Name = "cbTipo"
        Me.cbTipo.Size = New System.Drawing.Size(194, 27)
        Me.cbTipo.TabIndex = 172
        '
        'txtObservacionesTarea
        '
        Me.txtObservacionesTarea.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacionesTarea.Location = New System.Drawing.Point(0, 149)
        Me.txtObservacionesTarea.Multiline = True
        Me.txtObservacionesTarea.Name = "txtObservacionesTarea"
        Me.txtObservacionesTarea.Size = New System.Drawing.Size(648, 119)
        Me.txtObservacionesTarea.TabIndex = 152
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btnConsumoMateriasPrimasArticulo)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 288)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(648, 52)
        Me.Panel3.TabIndex = 151
        '
        'btnConsumoMateriasPrimasArticulo
        '
        Me.btnConsumoMateriasPrimasArticulo.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConsumoMateriasPrimasArticulo.Image = CType(resources.GetObject("btnConsumoMateriasPrimasArticulo.Image"), System.Drawing.Image)
        Me.btnConsumoMateriasPrimasArticulo.Location = New System.Drawing.Point(3, 2)
        Me.btnConsumoMateriasPrimasArticulo.Name = "btnConsumoMateriasPrimasArticulo"
        Me.btnConsumoMateriasPrimasArticulo.Size = New System.Drawing.Size(130, 46)
        Me.btnConsumoMateriasPrimasArticulo.TabIndex = 147
        Me.btnConsumoMateriasPrimasArticulo.Text = "Consumo M.P."
        Me.btnConsumoMateriasPrimasArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsumoMateriasPrimasArticulo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnConsumoMateriasPrimasArticulo.UseVisualStyleBackColor = True
        '
        'lbTitulo
        '
        Me.lbTitulo.BackColor = System.Drawing.Color.LightBlue
        Me.lbTitulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbTitulo.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lbTitulo.Name = "lbTitulo"
        Me.lbTitulo.Size = New System.Drawing.Size(648, 32)
        Me.lbTitulo.TabIndex = 149
        Me.lbTitulo.Text = "ARTÍCULOS DE LA ORDEN"
        Me.lbTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbStatus, Me.ToolStripStatusLabel1, Me.lbEstadoBascula})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 740)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip1.Size = New System.Drawing.Size(1018, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 151
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lbStatus
        '
        Me.lbStatus.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbStatus.ForeColor = System.Drawing.Color.Navy
        Me.lbStatus.Name = "lbStatus"
        Me.lbStatus.Size = New System.Drawing.Size(115, 17)
        Me.lbStatus.Text = "Gestión Comercial"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(37, 17)
        Me.ToolStripStatusLabel1.Text = "          "
        '
        'lbEstadoBascula
        '
        Me.lbEstadoBascula.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEstadoBascula.ForeColor = System.Drawing.Color.Navy
        Me.lbEstadoBascula.Name = "lbEstadoBascula"
        Me.lbEstadoBascula.Size = New System.Drawing.Size(200, 17)
        Me.lbEstadoBascula.Text = "Estado de Báscula: Inicializando"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 75)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1018, 665)
        Me.SplitContainer1.SplitterDistance = 648
        Me.SplitContainer1.TabIndex = 152
        '
        'tmrLector
        '
        Me.tmrLector.Interval = 2000
        '
        'tmrBascula
        '
        Me.tmrBascula.Interval = 1000
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº Orden"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle32.Format = "dd/MM/yy"
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn2.HeaderText = "Fecha"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.HeaderText = "Descripción"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "NOperario"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Color Fila"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Operario"
        DataGridViewCellStyle33.Format = "dd/MM/yy"
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn5.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn5.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "FechaEntrada"
        DataGridViewCellStyle34.Format = "dd/MM/yy"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn6.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn6.MaxInputLength = 100
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Parametro"
        DataGridViewCellStyle35.Format = "dd/MM/yy"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn7.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn7.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Valor"
        DataGridViewCellStyle36.Format = "dd/MM/yy"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn8.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn8.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "ValorMinimo"
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn9.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn9.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "ValorMaximo"
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn10.HeaderText = "Medida"
        Me.DataGridViewTextBoxColumn10.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "ValorMaximo"
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn11.HeaderText = "Cantidad Medida"
        Me.DataGridViewTextBoxColumn11.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Valor"
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn12.HeaderText = "Cantidad Medida"
        Me.DataGridViewTextBoxColumn12.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Parametro"
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn13.HeaderText = "Parámetro"
        Me.DataGridViewTextBoxColumn13.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Valor"
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn14.HeaderText = "Valor"
        Me.DataGridViewTextBoxColumn14.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "ValorMinimo"
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn15.HeaderText = "Valor Mínimo"
        Me.DataGridViewTextBoxColumn15.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "ValorMaximo"
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn16.HeaderText = "Valor Máximo"
        Me.DataGridViewTextBoxColumn16.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "ValorMaximo"
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn17.HeaderText = "Valor Máximo"
        Me.DataGridViewTextBoxColumn17.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "ValorMaximo"
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle46
        Me.DataGridViewTextBoxColumn18.HeaderText = "Valor Máximo"
        Me.DataGridViewTextBoxColumn18.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Valor"
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle47
        Me.DataGridViewTextBoxColumn19.HeaderText = "Valor"
        Me.DataGridViewTextBoxColumn19.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "ValorMinimo"
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle48
        Me.DataGridViewTextBoxColumn20.HeaderText = "Valor Mínimo"
        Me.DataGridViewTextBoxColumn20.MaxInputLength = 100
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn20.Visible = False
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "ValorMaximo"
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle49
        Me.DataGridViewTextBoxColumn21.HeaderText = "Valor Máximo"
        Me.DataGridViewTextBoxColumn21.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn21.Visible = False
        '
        'cNTarea
        '
        Me.cNTarea.HeaderText = "Tarea"
        Me.cNTarea.Name = "cNTarea"
        Me.cNTarea.ReadOnly = True
        Me.cNTarea.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNTarea.Width = 88
        '
        'cFechaTarea
        '
        DataGridViewCellStyle50.Format = "dd/MM/yy"
        Me.cFechaTarea.DefaultCellStyle = DataGridViewCellStyle50
        Me.cFechaTarea.HeaderText = "Fecha"
        Me.cFechaTarea.Name = "cFechaTarea"
        Me.cFechaTarea.ReadOnly = True
        Me.cFechaTarea.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cFechaTarea.Width = 80
        '
        'cDescripcionTarea
        '
        Me.cDescripcionTarea.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cDescripcionTarea.HeaderText = "Descripción"
        Me.cDescripcionTarea.Name = "cDescripcionTarea"
        Me.cDescripcionTarea.ReadOnly = True
        Me.cDescripcionTarea.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cColorFilaTarea
        '
        Me.cColorFilaTarea.HeaderText = "Color Fila"
        Me.cColorFilaTarea.Name = "cColorFilaTarea"
        Me.cColorFilaTarea.ReadOnly = True
        Me.cColorFilaTarea.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cColorFilaTarea.Visible = False
        '
        'cNOrden
        '
        Me.cNOrden.HeaderText = "Orden"
        Me.cNOrden.Name = "cNOrden"
        Me.cNOrden.ReadOnly = True
        Me.cNOrden.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNOrden.Width = 88
        '
        'cFecha
        '
        DataGridViewCellStyle51.Format = "dd/MM/yy"
        Me.cFecha.DefaultCellStyle = DataGridViewCellStyle51
        Me.cFecha.HeaderText = "Fecha"
        Me.cFecha.Name = "cFecha"
        Me.cFecha.ReadOnly = True
        Me.cFecha.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cFecha.Width = 80
        '
        'cDescripcion
        '
        Me.cDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cDescripcion.HeaderText = "Descripción"
        Me.cDescripcion.Name = "cDescripcion"
        Me.cDescripcion.ReadOnly = True
        Me.cDescripcion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cCliente
        '
        Me.cCliente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cCliente.HeaderText = "Cliente"
        Me.cCliente.Name = "cCliente"
        Me.cCliente.ReadOnly = True
        Me.cCliente.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cColorFila
        '
        Me.cColorFila.HeaderText = "Color Fila"
        Me.cColorFila.Name = "cColorFila"
        Me.cColorFila.ReadOnly = True
        Me.cColorFila.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cColorFila.Visible = False
        '
        'cIdLinea
        '
        Me.cIdLinea.HeaderText = "IDLinea"
        Me.cIdLinea.Name = "cIdLinea"
        Me.cIdLinea.ReadOnly = True
        Me.cIdLinea.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cIdLinea.Visible = False
        '
        'cReferencia
        '
        Me.cReferencia.HeaderText = "Referencia"
        Me.cReferencia.MaxInputLength = 50
        Me.cReferencia.Name = "cReferencia"
        Me.cReferencia.ReadOnly = True
        Me.cReferencia.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cReferencia.Width = 92
        '
        'cArticulo
        '
        Me.cArticulo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cArticulo.HeaderText = "Artículo"
        Me.cArticulo.MaxInputLength = 100
        Me.cArticulo.Name = "cArticulo"
        Me.cArticulo.ReadOnly = True
        Me.cArticulo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cColor
        '
        Me.cColor.HeaderText = "Color"
        Me.cColor.MaxInputLength = 20
        Me.cColor.Name = "cColor"
        Me.cColor.ReadOnly = True
        Me.cColor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cTalla
        '
        Me.cTalla.HeaderText = "Talla"
        Me.cTalla.MaxInputLength = 10
        Me.cTalla.Name = "cTalla"
        Me.cTalla.ReadOnly = True
        Me.cTalla.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cCantidad
        '
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidad.DefaultCellStyle = DataGridViewCellStyle52
        Me.cCantidad.HeaderText = "Cantidad"
        Me.cCantidad.MaxInputLength = 12
        Me.cCantidad.Name = "cCantidad"
        Me.cCantidad.ReadOnly = True
        Me.cCantidad.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCantidad.Width = 80
        '
        'CMedida
        '
        Me.CMedida.HeaderText = "Medida"
        Me.CMedida.Name = "CMedida"
        Me.CMedida.ReadOnly = True
        Me.CMedida.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CMedida.Visible = False
        '
        'cOperario
        '
        Me.cOperario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cOperario.HeaderText = "Operario"
        Me.cOperario.Name = "cOperario"
        Me.cOperario.ReadOnly = True
        Me.cOperario.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cNOperario
        '
        Me.cNOperario.HeaderText = "NOperario"
        Me.cNOperario.Name = "cNOperario"
        Me.cNOperario.ReadOnly = True
        Me.cNOperario.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNOperario.Visible = False
        '
        'cNProceso
        '
        Me.cNProceso.HeaderText = "NProceso"
        Me.cNProceso.Name = "cNProceso"
        Me.cNProceso.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNProceso.Visible = False
        Me.cNProceso.Width = 170
        '
        'cProceso
        '
        Me.cProceso.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cProceso.HeaderText = "Proceso"
        Me.cProceso.Name = "cProceso"
        Me.cProceso.ReadOnly = True
        Me.cProceso.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cEstadoProceso
        '
        Me.cEstadoProceso.HeaderText = "Estado"
        Me.cEstadoProceso.Name = "cEstadoProceso"
        Me.cEstadoProceso.ReadOnly = True
        Me.cEstadoProceso.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cEstadoProceso.Width = 150
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "ValorMinimo"
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle53
        Me.DataGridViewTextBoxColumn22.HeaderText = "Valor Mínimo"
        Me.DataGridViewTextBoxColumn22.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn22.Visible = False
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "ValorMaximo"
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle54
        Me.DataGridViewTextBoxColumn23.HeaderText = "Valor Máximo"
        Me.DataGridViewTextBoxColumn23.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn23.Visible = False
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "ValorMaximo"
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle55
        Me.DataGridViewTextBoxColumn24.HeaderText = "Valor Máximo"
        Me.DataGridViewTextBoxColumn24.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "FechaEntrada"
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle56
        Me.DataGridViewTextBoxColumn25.HeaderText = "Medida"
        Me.DataGridViewTextBoxColumn25.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn25.Visible = False
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "Parametro"
        Me.DataGridViewTextBoxColumn26.HeaderText = "Medida"
        Me.DataGridViewTextBoxColumn26.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn26.Visible = False
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "Valor"
        Me.DataGridViewTextBoxColumn27.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn27.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Width = 90
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "ValorMinimo"
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle57
        Me.DataGridViewTextBoxColumn28.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn28.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Width = 80
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "ValorMaximo"
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle58
        Me.DataGridViewTextBoxColumn29.HeaderText = "Medida"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Visible = False
        Me.DataGridViewTextBoxColumn29.Width = 90
        '
        'frmTerminalProduccion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(1018, 762)
        Me.ControlBox = False
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.Name = "frmTerminalProduccion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.dgOperarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.dgProcesos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.dgArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.dgTareas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgOrdenes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
