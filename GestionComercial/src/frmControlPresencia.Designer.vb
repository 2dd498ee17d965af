<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmControlPresencia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmControlPresencia))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chOperario = New System.Windows.Forms.CheckBox()
        Me.btnBuscarOperario = New System.Windows.Forms.Button()
        Me.txtOperario = New System.Windows.Forms.TextBox()
        Me.dtHasta = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgOperarios = New System.Windows.Forms.DataGridView()
        Me.cID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNOperario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cOperario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cInicioJornada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFinJornada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTiempoPresencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.dgResumenJornada = New System.Windows.Forms.DataGridView()
        Me.cIDResumen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCodigoResumen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cDescripcionResumen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaEntradaResumen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaSalidaResumen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbTotalTiempoResumen = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.dgDetalleJornadaOrdenes = New System.Windows.Forms.DataGridView()
        Me.cIDDetalle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNOrden = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTalla = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cProceso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaEntrada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaSalida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbTotalTiempoProcesos = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.dgDetalleJornadaTareas = New System.Windows.Forms.DataGridView()
        Me.cIDDetalleTarea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNTarea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaEntradaTarea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaSalidaTarea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbTotalTiempoTareas = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbOperario = New System.Windows.Forms.Label()
        Me.lbNOperario = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbFecha = New System.Windows.Forms.Label()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbTotalPresencia = New System.Windows.Forms.Label()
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
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbTotalTiempoMuerto = New System.Windows.Forms.Label()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgOperarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.dgResumenJornada, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgDetalleJornadaOrdenes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgDetalleJornadaTareas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1016, 25)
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chOperario)
        Me.GroupBox1.Controls.Add(Me.btnBuscarOperario)
        Me.GroupBox1.Controls.Add(Me.txtOperario)
        Me.GroupBox1.Controls.Add(Me.dtHasta)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.dtDesde)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 25)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1016, 77)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'chOperario
        '
        Me.chOperario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chOperario.Location = New System.Drawing.Point(22, 44)
        Me.chOperario.Name = "chOperario"
        Me.chOperario.Size = New System.Drawing.Size(87, 19)
        Me.chOperario.TabIndex = 3
        Me.chOperario.Text = "Operario"
        '
        'btnBuscarOperario
        '
        Me.btnBuscarOperario.BackColor = System.Drawing.Color.White
        Me.btnBuscarOperario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarOperario.Image = CType(resources.GetObject("btnBuscarOperario.Image"), System.Drawing.Image)
        Me.btnBuscarOperario.Location = New System.Drawing.Point(605, 44)
        Me.btnBuscarOperario.Name = "btnBuscarOperario"
        Me.btnBuscarOperario.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarOperario.TabIndex = 166
        Me.btnBuscarOperario.UseVisualStyleBackColor = False
        Me.btnBuscarOperario.Visible = False
        '
        'txtOperario
        '
        Me.txtOperario.Location = New System.Drawing.Point(115, 44)
        Me.txtOperario.MaxLength = 150
        Me.txtOperario.Name = "txtOperario"
        Me.txtOperario.Size = New System.Drawing.Size(484, 21)
        Me.txtOperario.TabIndex = 4
        Me.txtOperario.Visible = False
        '
        'dtHasta
        '
        Me.dtHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta.Location = New System.Drawing.Point(278, 17)
        Me.dtHasta.Name = "dtHasta"
        Me.dtHasta.Size = New System.Drawing.Size(95, 21)
        Me.dtHasta.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(226, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 15)
        Me.Label4.TabIndex = 154
        Me.Label4.Text = "Hasta:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtDesde
        '
        Me.dtDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde.Location = New System.Drawing.Point(115, 17)
        Me.dtDesde.Name = "dtDesde"
        Me.dtDesde.Size = New System.Drawing.Size(95, 21)
        Me.dtDesde.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(63, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 15)
        Me.Label2.TabIndex = 153
        Me.Label2.Text = "Desde:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dgOperarios
        '
        Me.dgOperarios.AllowUserToAddRows = False
        Me.dgOperarios.AllowUserToDeleteRows = False
        Me.dgOperarios.BackgroundColor = System.Drawing.Color.White
        Me.dgOperarios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgOperarios.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cID, Me.cNOperario, Me.cOperario, Me.cFecha, Me.cInicioJornada, Me.cFinJornada, Me.cTiempoPresencia})
        Me.dgOperarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgOperarios.Location = New System.Drawing.Point(0, 102)
        Me.dgOperarios.MultiSelect = False
        Me.dgOperarios.Name = "dgOperarios"
        Me.dgOperarios.ReadOnly = True
        Me.dgOperarios.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgOperarios.Size = New System.Drawing.Size(1016, 321)
        Me.dgOperarios.TabIndex = 2
        '
        'cID
        '
        Me.cID.HeaderText = "ID"
        Me.cID.Name = "cID"
        Me.cID.ReadOnly = True
        Me.cID.Visible = False
        '
        'cNOperario
        '
        Me.cNOperario.DataPropertyName = "NOperario"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cNOperario.DefaultCellStyle = DataGridViewCellStyle1
        Me.cNOperario.HeaderText = "Cód. Operario"
        Me.cNOperario.Name = "cNOperario"
        Me.cNOperario.ReadOnly = True
        Me.cNOperario.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cNOperario.Width = 70
        '
        'cOperario
        '
        Me.cOperario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cOperario.DataPropertyName = "Operario"
        Me.cOperario.HeaderText = "Operario"
        Me.cOperario.Name = "cOperario"
        Me.cOperario.ReadOnly = True
        Me.cOperario.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cFecha
        '
        Me.cFecha.DataPropertyName = "Fecha"
        DataGridViewCellStyle2.Format = "dd/MM/yyyy"
        Me.cFecha.DefaultCellStyle = DataGridViewCellStyle2
        Me.cFecha.HeaderText = "Fecha"
        Me.cFecha.Name = "cFecha"
        Me.cFecha.ReadOnly = True
        Me.cFecha.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cFecha.Width = 80
        '
        'cInicioJornada
        '
        DataGridViewCellStyle3.Format = "dd/MM/yyyy HH:mm"
        Me.cInicioJornada.DefaultCellStyle = DataGridViewCellStyle3
        Me.cInicioJornada.HeaderText = "Inicio Jornada"
        Me.cInicioJornada.Name = "cInicioJornada"
        Me.cInicioJornada.ReadOnly = True
        Me.cInicioJornada.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cInicioJornada.Width = 120
        '
        'cFinJornada
        '
        DataGridViewCellStyle4.Format = "dd/MM/yyyy HH:mm"
        Me.cFinJornada.DefaultCellStyle = DataGridViewCellStyle4
        Me.cFinJornada.HeaderText = "Fin Jornada"
        Me.cFinJornada.Name = "cFinJornada"
        Me.cFinJornada.ReadOnly = True
        Me.cFinJornada.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cFinJornada.Width = 120
        '
        'cTiempoPresencia
        '
        Me.cTiempoPresencia.DataPropertyName = "TiempoJornada"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cTiempoPresencia.DefaultCellStyle = DataGridViewCellStyle5
        Me.cTiempoPresencia.HeaderText = "Tiempo Presencia"
        Me.cTiempoPresencia.Name = "cTiempoPresencia"
        Me.cTiempoPresencia.ReadOnly = True
        Me.cTiempoPresencia.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cTiempoPresencia.Width = 80
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 456)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1016, 278)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Detalle Jornada Operario"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(3, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1010, 258)
        Me.Panel1.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 37)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1010, 221)
        Me.TabControl1.TabIndex = 337
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.dgResumenJornada)
        Me.TabPage3.Controls.Add(Me.Panel6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1002, 195)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Resumen"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'dgResumenJornada
        '
        Me.dgResumenJornada.AllowUserToAddRows = False
        Me.dgResumenJornada.AllowUserToDeleteRows = False
        Me.dgResumenJornada.BackgroundColor = System.Drawing.Color.White
        Me.dgResumenJornada.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgResumenJornada.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cIDResumen, Me.cCodigoResumen, Me.cDescripcionResumen, Me.cFechaEntradaResumen, Me.cFechaSalidaResumen})
        Me.dgResumenJornada.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgResumenJornada.Location = New System.Drawing.Point(3, 3)
        Me.dgResumenJornada.Name = "dgResumenJornada"
        Me.dgResumenJornada.ReadOnly = True
        Me.dgResumenJornada.Size = New System.Drawing.Size(996, 157)
        Me.dgResumenJornada.TabIndex = 5
        '
        'cIDResumen
        '
        Me.cIDResumen.HeaderText = "ID"
        Me.cIDResumen.Name = "cIDResumen"
        Me.cIDResumen.ReadOnly = True
        Me.cIDResumen.Visible = False
        '
        'cCodigoResumen
        '
        Me.cCodigoResumen.HeaderText = "Tarea/Orden"
        Me.cCodigoResumen.Name = "cCodigoResumen"
        Me.cCodigoResumen.ReadOnly = True
        Me.cCodigoResumen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cDescripcionResumen
        '
        Me.cDescripcionResumen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cDescripcionResumen.HeaderText = "Descripción"
        Me.cDescripcionResumen.Name = "cDescripcionResumen"
        Me.cDescripcionResumen.ReadOnly = True
        Me.cDescripcionResumen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cFechaEntradaResumen
        '
        DataGridViewCellStyle6.Format = "dd/MM/yyyy HH:mm"
        Me.cFechaEntradaResumen.DefaultCellStyle = DataGridViewCellStyle6
        Me.cFechaEntradaResumen.HeaderText = "Fecha Entrada"
        Me.cFechaEntradaResumen.Name = "cFechaEntradaResumen"
        Me.cFechaEntradaResumen.ReadOnly = True
        Me.cFechaEntradaResumen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cFechaEntradaResumen.Width = 120
        '
        'cFechaSalidaResumen
        '
        DataGridViewCellStyle7.Format = "dd/MM/yyyy HH:mm"
        Me.cFechaSalidaResumen.DefaultCellStyle = DataGridViewCellStyle7
        Me.cFechaSalidaResumen.HeaderText = "FechaSalida"
        Me.cFechaSalidaResumen.Name = "cFechaSalidaResumen"
        Me.cFechaSalidaResumen.ReadOnly = True
        Me.cFechaSalidaResumen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cFechaSalidaResumen.Width = 120
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label8)
        Me.Panel6.Controls.Add(Me.lbTotalTiempoMuerto)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Controls.Add(Me.lbTotalTiempoResumen)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(3, 160)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(996, 32)
        Me.Panel6.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label6.Location = New System.Drawing.Point(694, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(206, 25)
        Me.Label6.TabIndex = 376
        Me.Label6.Text = "Total Tiempo Procesos + Tareas:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalTiempoResumen
        '
        Me.lbTotalTiempoResumen.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lbTotalTiempoResumen.BackColor = System.Drawing.Color.LightYellow
        Me.lbTotalTiempoResumen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalTiempoResumen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalTiempoResumen.Location = New System.Drawing.Point(905, 5)
        Me.lbTotalTiempoResumen.Margin = New System.Windows.Forms.Padding(2)
        Me.lbTotalTiempoResumen.Name = "lbTotalTiempoResumen"
        Me.lbTotalTiempoResumen.Size = New System.Drawing.Size(89, 21)
        Me.lbTotalTiempoResumen.TabIndex = 375
        Me.lbTotalTiempoResumen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dgDetalleJornadaOrdenes)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1002, 195)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Procesos"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'dgDetalleJornadaOrdenes
        '
        Me.dgDetalleJornadaOrdenes.AllowUserToAddRows = False
        Me.dgDetalleJornadaOrdenes.AllowUserToDeleteRows = False
        Me.dgDetalleJornadaOrdenes.BackgroundColor = System.Drawing.Color.White
        Me.dgDetalleJornadaOrdenes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDetalleJornadaOrdenes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cIDDetalle, Me.cNOrden, Me.cReferencia, Me.cArticulo, Me.cTalla, Me.cColor, Me.cProceso, Me.cFechaEntrada, Me.cFechaSalida})
        Me.dgDetalleJornadaOrdenes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgDetalleJornadaOrdenes.Location = New System.Drawing.Point(3, 3)
        Me.dgDetalleJornadaOrdenes.Name = "dgDetalleJornadaOrdenes"
        Me.dgDetalleJornadaOrdenes.ReadOnly = True
        Me.dgDetalleJornadaOrdenes.Size = New System.Drawing.Size(996, 157)
        Me.dgDetalleJornadaOrdenes.TabIndex = 3
        '
        'cIDDetalle
        '
        Me.cIDDetalle.HeaderText = "ID"
        Me.cIDDetalle.Name = "cIDDetalle"
        Me.cIDDetalle.ReadOnly = True
        Me.cIDDetalle.Visible = False
        '
        'cNOrden
        '
        Me.cNOrden.HeaderText = "Nº Orden"
        Me.cNOrden.Name = "cNOrden"
        Me.cNOrden.ReadOnly = True
        Me.cNOrden.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cReferencia
        '
        Me.cReferencia.HeaderText = "Referencia"
        Me.cReferencia.Name = "cReferencia"
        Me.cReferencia.ReadOnly = True
        Me.cReferencia.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cArticulo
        '
        Me.cArticulo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cArticulo.HeaderText = "Articulo"
        Me.cArticulo.Name = "cArticulo"
        Me.cArticulo.ReadOnly = True
        Me.cArticulo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cTalla
        '
        Me.cTalla.HeaderText = "Talla"
        Me.cTalla.Name = "cTalla"
        Me.cTalla.ReadOnly = True
        Me.cTalla.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cColor
        '
        Me.cColor.HeaderText = "Color"
        Me.cColor.Name = "cColor"
        Me.cColor.ReadOnly = True
        Me.cColor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cProceso
        '
        Me.cProceso.HeaderText = "Proceso"
        Me.cProceso.Name = "cProceso"
        Me.cProceso.ReadOnly = True
        Me.cProceso.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cFechaEntrada
        '
        DataGridViewCellStyle8.Format = "dd/MM/yyyy HH:mm"
        Me.cFechaEntrada.DefaultCellStyle = DataGridViewCellStyle8
        Me.cFechaEntrada.HeaderText = "Fecha Entrada"
        Me.cFechaEntrada.Name = "cFechaEntrada"
        Me.cFechaEntrada.ReadOnly = True
        Me.cFechaEntrada.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cFechaEntrada.Width = 120
        '
        'cFechaSalida
        '
        DataGridViewCellStyle9.Format = "dd/MM/yyyy HH:mm"
        Me.cFechaSalida.DefaultCellStyle = DataGridViewCellStyle9
        Me.cFechaSalida.HeaderText = "FechaSalida"
        Me.cFechaSalida.Name = "cFechaSalida"
        Me.cFechaSalida.ReadOnly = True
        Me.cFechaSalida.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cFechaSalida.Width = 120
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.lbTotalTiempoProcesos)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(3, 160)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(996, 32)
        Me.Panel3.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label3.Location = New System.Drawing.Point(757, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(143, 25)
        Me.Label3.TabIndex = 376
        Me.Label3.Text = "Total Tiempo Procesos:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalTiempoProcesos
        '
        Me.lbTotalTiempoProcesos.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lbTotalTiempoProcesos.BackColor = System.Drawing.Color.LightYellow
        Me.lbTotalTiempoProcesos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalTiempoProcesos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalTiempoProcesos.Location = New System.Drawing.Point(905, 5)
        Me.lbTotalTiempoProcesos.Margin = New System.Windows.Forms.Padding(2)
        Me.lbTotalTiempoProcesos.Name = "lbTotalTiempoProcesos"
        Me.lbTotalTiempoProcesos.Size = New System.Drawing.Size(89, 21)
        Me.lbTotalTiempoProcesos.TabIndex = 375
        Me.lbTotalTiempoProcesos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.dgDetalleJornadaTareas)
        Me.TabPage2.Controls.Add(Me.Panel5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1002, 195)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Tareas"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'dgDetalleJornadaTareas
        '
        Me.dgDetalleJornadaTareas.AllowUserToAddRows = False
        Me.dgDetalleJornadaTareas.AllowUserToDeleteRows = False
        Me.dgDetalleJornadaTareas.BackgroundColor = System.Drawing.Color.White
        Me.dgDetalleJornadaTareas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDetalleJornadaTareas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cIDDetalleTarea, Me.cNTarea, Me.cDescripcion, Me.cFechaEntradaTarea, Me.cFechaSalidaTarea})
        Me.dgDetalleJornadaTareas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgDetalleJornadaTareas.Location = New System.Drawing.Point(3, 3)
        Me.dgDetalleJornadaTareas.Name = "dgDetalleJornadaTareas"
        Me.dgDetalleJornadaTareas.ReadOnly = True
        Me.dgDetalleJornadaTareas.Size = New System.Drawing.Size(996, 157)
        Me.dgDetalleJornadaTareas.TabIndex = 4
        '
        'cIDDetalleTarea
        '
        Me.cIDDetalleTarea.HeaderText = "ID"
        Me.cIDDetalleTarea.Name = "cIDDetalleTarea"
        Me.cIDDetalleTarea.ReadOnly = True
        Me.cIDDetalleTarea.Visible = False
        '
        'cNTarea
        '
        Me.cNTarea.HeaderText = "Nº Tarea"
        Me.cNTarea.Name = "cNTarea"
        Me.cNTarea.ReadOnly = True
        Me.cNTarea.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cDescripcion
        '
        Me.cDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cDescripcion.HeaderText = "Descripción"
        Me.cDescripcion.Name = "cDescripcion"
        Me.cDescripcion.ReadOnly = True
        Me.cDescripcion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cFechaEntradaTarea
        '
        DataGridViewCellStyle10.Format = "dd/MM/yyyy HH:mm"
        Me.cFechaEntradaTarea.DefaultCellStyle = DataGridViewCellStyle10
        Me.cFechaEntradaTarea.HeaderText = "Fecha Entrada"
        Me.cFechaEntradaTarea.Name = "cFechaEntradaTarea"
        Me.cFechaEntradaTarea.ReadOnly = True
        Me.cFechaEntradaTarea.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cFechaEntradaTarea.Width = 120
        '
        'cFechaSalidaTarea
        '
        DataGridViewCellStyle11.Format = "dd/MM/yyyy HH:mm"
        Me.cFechaSalidaTarea.DefaultCellStyle = DataGridViewCellStyle11
        Me.cFechaSalidaTarea.HeaderText = "FechaSalida"
        Me.cFechaSalidaTarea.Name = "cFechaSalidaTarea"
        Me.cFechaSalidaTarea.ReadOnly = True
        Me.cFechaSalidaTarea.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cFechaSalidaTarea.Width = 120
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Controls.Add(Me.lbTotalTiempoTareas)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(3, 160)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(996, 32)
        Me.Panel5.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label7.Location = New System.Drawing.Point(757, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(143, 25)
        Me.Label7.TabIndex = 376
        Me.Label7.Text = "Total Tiempo Tareas:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalTiempoTareas
        '
        Me.lbTotalTiempoTareas.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lbTotalTiempoTareas.BackColor = System.Drawing.Color.LightYellow
        Me.lbTotalTiempoTareas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalTiempoTareas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalTiempoTareas.Location = New System.Drawing.Point(905, 5)
        Me.lbTotalTiempoTareas.Margin = New System.Windows.Forms.Padding(2)
        Me.lbTotalTiempoTareas.Name = "lbTotalTiempoTareas"
        Me.lbTotalTiempoTareas.Size = New System.Drawing.Size(89, 21)
        Me.lbTotalTiempoTareas.TabIndex = 375
        Me.lbTotalTiempoTareas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 5
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Panel4, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label13, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lbOperario, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lbNOperario, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lbFecha, 4, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1010, 37)
        Me.TableLayoutPanel2.TabIndex = 336
        '
        'Panel4
        '
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(910, 29)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(100, 25)
        Me.Panel4.TabIndex = 372
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(2, 6)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(66, 21)
        Me.Label13.TabIndex = 173
        Me.Label13.Text = "Operario:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbOperario
        '
        Me.lbOperario.BackColor = System.Drawing.Color.LightYellow
        Me.lbOperario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbOperario.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbOperario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOperario.Location = New System.Drawing.Point(112, 6)
        Me.lbOperario.Margin = New System.Windows.Forms.Padding(2)
        Me.lbOperario.Name = "lbOperario"
        Me.lbOperario.Size = New System.Drawing.Size(726, 21)
        Me.lbOperario.TabIndex = 176
        Me.lbOperario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbNOperario
        '
        Me.lbNOperario.BackColor = System.Drawing.Color.LightYellow
        Me.lbNOperario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNOperario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbNOperario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNOperario.Location = New System.Drawing.Point(72, 6)
        Me.lbNOperario.Margin = New System.Windows.Forms.Padding(2)
        Me.lbNOperario.Name = "lbNOperario"
        Me.lbNOperario.Size = New System.Drawing.Size(36, 21)
        Me.lbNOperario.TabIndex = 177
        Me.lbNOperario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(843, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 25)
        Me.Label1.TabIndex = 373
        Me.Label1.Text = "Fecha:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbFecha
        '
        Me.lbFecha.BackColor = System.Drawing.Color.LightYellow
        Me.lbFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFecha.Location = New System.Drawing.Point(912, 6)
        Me.lbFecha.Margin = New System.Windows.Forms.Padding(2)
        Me.lbFecha.Name = "lbFecha"
        Me.lbFecha.Size = New System.Drawing.Size(89, 21)
        Me.lbFecha.TabIndex = 174
        Me.lbFecha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 453)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(1016, 3)
        Me.Splitter1.TabIndex = 4
        Me.Splitter1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.lbTotalPresencia)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 423)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1016, 30)
        Me.Panel2.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label5.Location = New System.Drawing.Point(801, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(109, 25)
        Me.Label5.TabIndex = 374
        Me.Label5.Text = "Total Presencia:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalPresencia
        '
        Me.lbTotalPresencia.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lbTotalPresencia.BackColor = System.Drawing.Color.LightYellow
        Me.lbTotalPresencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalPresencia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalPresencia.Location = New System.Drawing.Point(915, 4)
        Me.lbTotalPresencia.Margin = New System.Windows.Forms.Padding(2)
        Me.lbTotalPresencia.Name = "lbTotalPresencia"
        Me.lbTotalPresencia.Size = New System.Drawing.Size(89, 21)
        Me.lbTotalPresencia.TabIndex = 175
        Me.lbTotalPresencia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "NOperario"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn1.HeaderText = "Cód. Operario"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 70
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Operario"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Operario"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Fecha"
        DataGridViewCellStyle13.Format = "dd/MM/yyyy"
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn3.HeaderText = "Fecha"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "TiempoJornada"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn4.HeaderText = "Tiempo Presencia"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Proceso"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Fecha Entrada"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle15.Format = "dd/MM/yyyy HH:mm"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn8.HeaderText = "FechaSalida"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn8.Width = 120
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle16.Format = "dd/MM/yyyy HH:mm"
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn9.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 120
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "NOperario"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn10.HeaderText = "Cód. Operario"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 70
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Operario"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Operario"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Fecha"
        DataGridViewCellStyle18.Format = "dd/MM/yyyy"
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn12.HeaderText = "Fecha"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle19.Format = "dd/MM/yyyy HH:mm"
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn13.HeaderText = "Inicio Jornada"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn13.Width = 120
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle20.Format = "dd/MM/yyyy HH:mm"
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn14.HeaderText = "Fin Jornada"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn14.Width = 120
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "TiempoJornada"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn15.HeaderText = "Tiempo Presencia"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 80
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "NOperario"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn16.HeaderText = "Cód. Operario"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn16.Width = 70
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Operario"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Operario"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Fecha"
        DataGridViewCellStyle23.Format = "dd/MM/yyyy"
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn18.HeaderText = "Fecha"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn18.Width = 80
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle24.Format = "dd/MM/yyyy HH:mm"
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn19.HeaderText = "Inicio Jornada"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn19.Width = 120
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle25.Format = "dd/MM/yyyy HH:mm"
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn20.HeaderText = "Fin Jornada"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn20.Width = 120
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "TiempoJornada"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn21.HeaderText = "Tiempo Presencia"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn21.Width = 80
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label8.Location = New System.Drawing.Point(389, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(206, 25)
        Me.Label8.TabIndex = 378
        Me.Label8.Text = "Total Tiempo Muerto:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalTiempoMuerto
        '
        Me.lbTotalTiempoMuerto.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lbTotalTiempoMuerto.BackColor = System.Drawing.Color.Salmon
        Me.lbTotalTiempoMuerto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalTiempoMuerto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalTiempoMuerto.Location = New System.Drawing.Point(600, 5)
        Me.lbTotalTiempoMuerto.Margin = New System.Windows.Forms.Padding(2)
        Me.lbTotalTiempoMuerto.Name = "lbTotalTiempoMuerto"
        Me.lbTotalTiempoMuerto.Size = New System.Drawing.Size(89, 21)
        Me.lbTotalTiempoMuerto.TabIndex = 377
        Me.lbTotalTiempoMuerto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmControlPresencia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.ControlBox = False
        Me.Controls.Add(Me.dgOperarios)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "frmControlPresencia"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Control de Presencia"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgOperarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.dgResumenJornada, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.dgDetalleJornadaOrdenes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.dgDetalleJornadaTareas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dgOperarios As System.Windows.Forms.DataGridView
    Friend WithEvents dtHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chOperario As System.Windows.Forms.CheckBox
    Friend WithEvents btnBuscarOperario As System.Windows.Forms.Button
    Friend WithEvents txtOperario As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dgDetalleJornadaOrdenes As System.Windows.Forms.DataGridView
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbOperario As System.Windows.Forms.Label
    Friend WithEvents lbNOperario As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbFecha As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNOperario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cOperario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cInicioJornada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFinJornada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTiempoPresencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cIDDetalle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNOrden As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cProceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaEntrada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaSalida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbTotalPresencia As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents dgDetalleJornadaTareas As System.Windows.Forms.DataGridView
    Friend WithEvents cIDDetalleTarea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNTarea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaEntradaTarea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaSalidaTarea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbTotalTiempoProcesos As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbTotalTiempoTareas As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgResumenJornada As System.Windows.Forms.DataGridView
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbTotalTiempoResumen As System.Windows.Forms.Label
    Friend WithEvents cIDResumen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodigoResumen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDescripcionResumen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaEntradaResumen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaSalidaResumen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbTotalTiempoMuerto As System.Windows.Forms.Label

End Class
