<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListadoActividadMaquinas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListadoActividadMaquinas))
        Dim DataGridViewCellStyle98 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle89 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle90 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle91 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle92 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle93 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle94 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle95 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle96 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle97 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle99 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle100 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle101 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.dgMaquinas = New System.Windows.Forms.DataGridView
        Me.frFiltro = New System.Windows.Forms.GroupBox
        Me.pFecha = New System.Windows.Forms.Panel
        Me.dtDesde = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.dtHasta = New System.Windows.Forms.DateTimePicker
        Me.chFecha = New System.Windows.Forms.CheckBox
        Me.btnFiltrar = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.lbTiempoTotal = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbTiempoParo = New System.Windows.Forms.Label
        Me.lbTiempoMarcha = New System.Windows.Forms.Label
        Me.lbTotalDesechar = New System.Windows.Forms.Label
        Me.lbTotalSaldo = New System.Windows.Forms.Label
        Me.lbTotalOK = New System.Windows.Forms.Label
        Me.lbTotalFabricadas = New System.Windows.Forms.Label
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
        Me.cNMaquina = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cUdsFabricadas = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cUdsOK = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cUdsSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cUdsDesechar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTiempoTotal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTiempoMarcha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTiempoParo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cActividad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTiempoTotalValidacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTiempoMarchaValidacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTiempoParoValidacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cActividadValidacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label10 = New System.Windows.Forms.Label
        Me.lbTiempoTotalValidacion = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lbTiempoParoValidacion = New System.Windows.Forms.Label
        Me.lbTiempoMarchaValidacion = New System.Windows.Forms.Label
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dgMaquinas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frFiltro.SuspendLayout()
        Me.pFecha.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1324, 25)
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
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.Panel1)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 80)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1324, 624)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.dgMaquinas)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(3, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1318, 604)
        Me.Panel1.TabIndex = 6
        '
        'dgMaquinas
        '
        Me.dgMaquinas.AllowUserToAddRows = False
        Me.dgMaquinas.AllowUserToDeleteRows = False
        Me.dgMaquinas.AllowUserToOrderColumns = True
        Me.dgMaquinas.AllowUserToResizeRows = False
        DataGridViewCellStyle98.BackColor = System.Drawing.Color.AliceBlue
        Me.dgMaquinas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle98
        Me.dgMaquinas.BackgroundColor = System.Drawing.Color.White
        Me.dgMaquinas.ColumnHeadersHeight = 50
        Me.dgMaquinas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgMaquinas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNMaquina, Me.cUdsFabricadas, Me.cUdsOK, Me.cUdsSaldo, Me.cUdsDesechar, Me.cTiempoTotal, Me.cTiempoMarcha, Me.cTiempoParo, Me.cActividad, Me.cTiempoTotalValidacion, Me.cTiempoMarchaValidacion, Me.cTiempoParoValidacion, Me.cActividadValidacion})
        Me.dgMaquinas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMaquinas.Location = New System.Drawing.Point(0, 0)
        Me.dgMaquinas.Name = "dgMaquinas"
        Me.dgMaquinas.ReadOnly = True
        Me.dgMaquinas.RowHeadersVisible = False
        Me.dgMaquinas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgMaquinas.ShowEditingIcon = False
        Me.dgMaquinas.Size = New System.Drawing.Size(1318, 604)
        Me.dgMaquinas.TabIndex = 5
        '
        'frFiltro
        '
        Me.frFiltro.BackColor = System.Drawing.SystemColors.Control
        Me.frFiltro.Controls.Add(Me.pFecha)
        Me.frFiltro.Controls.Add(Me.chFecha)
        Me.frFiltro.Controls.Add(Me.btnFiltrar)
        Me.frFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.frFiltro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frFiltro.Location = New System.Drawing.Point(0, 25)
        Me.frFiltro.Name = "frFiltro"
        Me.frFiltro.Size = New System.Drawing.Size(1324, 55)
        Me.frFiltro.TabIndex = 4
        Me.frFiltro.TabStop = False
        Me.frFiltro.Text = "Filtro"
        '
        'pFecha
        '
        Me.pFecha.Controls.Add(Me.dtDesde)
        Me.pFecha.Controls.Add(Me.Label7)
        Me.pFecha.Controls.Add(Me.Label8)
        Me.pFecha.Controls.Add(Me.dtHasta)
        Me.pFecha.Location = New System.Drawing.Point(90, 16)
        Me.pFecha.Name = "pFecha"
        Me.pFecha.Size = New System.Drawing.Size(412, 30)
        Me.pFecha.TabIndex = 321
        Me.pFecha.Visible = False
        '
        'dtDesde
        '
        Me.dtDesde.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtDesde.Location = New System.Drawing.Point(59, 6)
        Me.dtDesde.Name = "dtDesde"
        Me.dtDesde.Size = New System.Drawing.Size(133, 21)
        Me.dtDesde.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 15)
        Me.Label7.TabIndex = 165
        Me.Label7.Text = "Desde:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(205, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 15)
        Me.Label8.TabIndex = 167
        Me.Label8.Text = "Hasta:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtHasta
        '
        Me.dtHasta.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtHasta.Location = New System.Drawing.Point(261, 6)
        Me.dtHasta.Name = "dtHasta"
        Me.dtHasta.Size = New System.Drawing.Size(133, 21)
        Me.dtHasta.TabIndex = 1
        '
        'chFecha
        '
        Me.chFecha.AutoSize = True
        Me.chFecha.Checked = True
        Me.chFecha.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFecha.Location = New System.Drawing.Point(12, 25)
        Me.chFecha.Name = "chFecha"
        Me.chFecha.Size = New System.Drawing.Size(63, 17)
        Me.chFecha.TabIndex = 320
        Me.chFecha.Text = "Fecha "
        '
        'btnFiltrar
        '
        Me.btnFiltrar.BackColor = System.Drawing.Color.White
        Me.btnFiltrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Image = CType(resources.GetObject("btnFiltrar.Image"), System.Drawing.Image)
        Me.btnFiltrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrar.Location = New System.Drawing.Point(508, 17)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(77, 29)
        Me.btnFiltrar.TabIndex = 0
        Me.btnFiltrar.TabStop = False
        Me.btnFiltrar.Text = "Filtrar"
        Me.btnFiltrar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFiltrar.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.lbTiempoTotalValidacion)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.lbTiempoParoValidacion)
        Me.GroupBox1.Controls.Add(Me.lbTiempoMarchaValidacion)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.lbTiempoTotal)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lbTiempoParo)
        Me.GroupBox1.Controls.Add(Me.lbTiempoMarcha)
        Me.GroupBox1.Controls.Add(Me.lbTotalDesechar)
        Me.GroupBox1.Controls.Add(Me.lbTotalSaldo)
        Me.GroupBox1.Controls.Add(Me.lbTotalOK)
        Me.GroupBox1.Controls.Add(Me.lbTotalFabricadas)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 704)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1324, 70)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Totales"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(334, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 27)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "Tiempo Total"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTiempoTotal
        '
        Me.lbTiempoTotal.BackColor = System.Drawing.Color.LightYellow
        Me.lbTiempoTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTiempoTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTiempoTotal.Location = New System.Drawing.Point(334, 40)
        Me.lbTiempoTotal.Name = "lbTiempoTotal"
        Me.lbTiempoTotal.Size = New System.Drawing.Size(96, 22)
        Me.lbTiempoTotal.TabIndex = 12
        Me.lbTiempoTotal.Text = "00:00"
        Me.lbTiempoTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(533, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(109, 28)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Tiempo Paro"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(436, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 27)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Tiempo Marcha"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(254, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 27)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Uds. Desechar"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(170, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 23)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Uds. Saldo"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(88, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 23)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Uds. OK"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 27)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Uds. Fabricadas"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTiempoParo
        '
        Me.lbTiempoParo.BackColor = System.Drawing.Color.LightYellow
        Me.lbTiempoParo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTiempoParo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTiempoParo.Location = New System.Drawing.Point(534, 40)
        Me.lbTiempoParo.Name = "lbTiempoParo"
        Me.lbTiempoParo.Size = New System.Drawing.Size(109, 22)
        Me.lbTiempoParo.TabIndex = 5
        Me.lbTiempoParo.Text = "00:00"
        Me.lbTiempoParo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTiempoMarcha
        '
        Me.lbTiempoMarcha.BackColor = System.Drawing.Color.LightYellow
        Me.lbTiempoMarcha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTiempoMarcha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTiempoMarcha.Location = New System.Drawing.Point(434, 40)
        Me.lbTiempoMarcha.Name = "lbTiempoMarcha"
        Me.lbTiempoMarcha.Size = New System.Drawing.Size(96, 22)
        Me.lbTiempoMarcha.TabIndex = 4
        Me.lbTiempoMarcha.Text = "00:00"
        Me.lbTiempoMarcha.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalDesechar
        '
        Me.lbTotalDesechar.BackColor = System.Drawing.Color.LightYellow
        Me.lbTotalDesechar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalDesechar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalDesechar.Location = New System.Drawing.Point(252, 40)
        Me.lbTotalDesechar.Name = "lbTotalDesechar"
        Me.lbTotalDesechar.Size = New System.Drawing.Size(78, 22)
        Me.lbTotalDesechar.TabIndex = 3
        Me.lbTotalDesechar.Text = "0"
        Me.lbTotalDesechar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalSaldo
        '
        Me.lbTotalSaldo.BackColor = System.Drawing.Color.LightYellow
        Me.lbTotalSaldo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalSaldo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalSaldo.Location = New System.Drawing.Point(170, 40)
        Me.lbTotalSaldo.Name = "lbTotalSaldo"
        Me.lbTotalSaldo.Size = New System.Drawing.Size(78, 22)
        Me.lbTotalSaldo.TabIndex = 2
        Me.lbTotalSaldo.Text = "0"
        Me.lbTotalSaldo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalOK
        '
        Me.lbTotalOK.BackColor = System.Drawing.Color.LightYellow
        Me.lbTotalOK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalOK.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalOK.Location = New System.Drawing.Point(88, 40)
        Me.lbTotalOK.Name = "lbTotalOK"
        Me.lbTotalOK.Size = New System.Drawing.Size(78, 22)
        Me.lbTotalOK.TabIndex = 1
        Me.lbTotalOK.Text = "0"
        Me.lbTotalOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalFabricadas
        '
        Me.lbTotalFabricadas.BackColor = System.Drawing.Color.LightYellow
        Me.lbTotalFabricadas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalFabricadas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalFabricadas.Location = New System.Drawing.Point(6, 40)
        Me.lbTotalFabricadas.Name = "lbTotalFabricadas"
        Me.lbTotalFabricadas.Size = New System.Drawing.Size(78, 22)
        Me.lbTotalFabricadas.TabIndex = 0
        Me.lbTotalFabricadas.Text = "0"
        Me.lbTotalFabricadas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Máquina"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 175
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn2.HeaderText = "Uds. Fabricadas"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn3.HeaderText = "Uds. OK"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn4.HeaderText = "Uds. Saldo"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn5.HeaderText = "Uds. Desechar"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn6.HeaderText = "Tiempo Marcha"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 110
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn7.HeaderText = "Tiempo Paro"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 110
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn8.HeaderText = "Actividad (%)"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 70
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn9.HeaderText = "Actividad (%)"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 70
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn10.HeaderText = "Tiempo Total"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 110
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle89.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle89
        Me.DataGridViewTextBoxColumn11.HeaderText = "Tiempo Marcha"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 110
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle90.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle90
        Me.DataGridViewTextBoxColumn12.HeaderText = "Tiempo Paro"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 110
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle91.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle91
        Me.DataGridViewTextBoxColumn13.HeaderText = "Actividad (%)"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 70
        '
        'cNMaquina
        '
        Me.cNMaquina.HeaderText = "Máquina"
        Me.cNMaquina.Name = "cNMaquina"
        Me.cNMaquina.ReadOnly = True
        Me.cNMaquina.Width = 175
        '
        'cUdsFabricadas
        '
        DataGridViewCellStyle92.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cUdsFabricadas.DefaultCellStyle = DataGridViewCellStyle92
        Me.cUdsFabricadas.HeaderText = "Uds. Fabricadas"
        Me.cUdsFabricadas.Name = "cUdsFabricadas"
        Me.cUdsFabricadas.ReadOnly = True
        Me.cUdsFabricadas.Width = 80
        '
        'cUdsOK
        '
        DataGridViewCellStyle93.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cUdsOK.DefaultCellStyle = DataGridViewCellStyle93
        Me.cUdsOK.HeaderText = "Uds. OK"
        Me.cUdsOK.Name = "cUdsOK"
        Me.cUdsOK.ReadOnly = True
        Me.cUdsOK.Width = 80
        '
        'cUdsSaldo
        '
        DataGridViewCellStyle94.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cUdsSaldo.DefaultCellStyle = DataGridViewCellStyle94
        Me.cUdsSaldo.HeaderText = "Uds. Saldo"
        Me.cUdsSaldo.Name = "cUdsSaldo"
        Me.cUdsSaldo.ReadOnly = True
        Me.cUdsSaldo.Width = 80
        '
        'cUdsDesechar
        '
        DataGridViewCellStyle95.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cUdsDesechar.DefaultCellStyle = DataGridViewCellStyle95
        Me.cUdsDesechar.HeaderText = "Uds. Desechar"
        Me.cUdsDesechar.Name = "cUdsDesechar"
        Me.cUdsDesechar.ReadOnly = True
        Me.cUdsDesechar.Width = 80
        '
        'cTiempoTotal
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cTiempoTotal.DefaultCellStyle = DataGridViewCellStyle19
        Me.cTiempoTotal.HeaderText = "Tiempo Total"
        Me.cTiempoTotal.Name = "cTiempoTotal"
        Me.cTiempoTotal.ReadOnly = True
        Me.cTiempoTotal.Width = 90
        '
        'cTiempoMarcha
        '
        DataGridViewCellStyle96.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cTiempoMarcha.DefaultCellStyle = DataGridViewCellStyle96
        Me.cTiempoMarcha.HeaderText = "Tiempo Marcha"
        Me.cTiempoMarcha.Name = "cTiempoMarcha"
        Me.cTiempoMarcha.ReadOnly = True
        Me.cTiempoMarcha.Width = 90
        '
        'cTiempoParo
        '
        DataGridViewCellStyle97.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cTiempoParo.DefaultCellStyle = DataGridViewCellStyle97
        Me.cTiempoParo.HeaderText = "Tiempo Paro"
        Me.cTiempoParo.Name = "cTiempoParo"
        Me.cTiempoParo.ReadOnly = True
        Me.cTiempoParo.Width = 90
        '
        'cActividad
        '
        DataGridViewCellStyle99.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cActividad.DefaultCellStyle = DataGridViewCellStyle99
        Me.cActividad.HeaderText = "% Actividad"
        Me.cActividad.Name = "cActividad"
        Me.cActividad.ReadOnly = True
        Me.cActividad.Width = 70
        '
        'cTiempoTotalValidacion
        '
        DataGridViewCellStyle100.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cTiempoTotalValidacion.DefaultCellStyle = DataGridViewCellStyle100
        Me.cTiempoTotalValidacion.HeaderText = "Tiempo Total (Operarios)"
        Me.cTiempoTotalValidacion.Name = "cTiempoTotalValidacion"
        Me.cTiempoTotalValidacion.ReadOnly = True
        Me.cTiempoTotalValidacion.Width = 90
        '
        'cTiempoMarchaValidacion
        '
        DataGridViewCellStyle101.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cTiempoMarchaValidacion.DefaultCellStyle = DataGridViewCellStyle101
        Me.cTiempoMarchaValidacion.HeaderText = "Tiempo Marcha (Operarios)"
        Me.cTiempoMarchaValidacion.Name = "cTiempoMarchaValidacion"
        Me.cTiempoMarchaValidacion.ReadOnly = True
        Me.cTiempoMarchaValidacion.Width = 90
        '
        'cTiempoParoValidacion
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cTiempoParoValidacion.DefaultCellStyle = DataGridViewCellStyle11
        Me.cTiempoParoValidacion.HeaderText = "Tiempo Paro (Operarios)"
        Me.cTiempoParoValidacion.Name = "cTiempoParoValidacion"
        Me.cTiempoParoValidacion.ReadOnly = True
        Me.cTiempoParoValidacion.Width = 90
        '
        'cActividadValidacion
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cActividadValidacion.DefaultCellStyle = DataGridViewCellStyle21
        Me.cActividadValidacion.HeaderText = "% Actividad (Operarios)"
        Me.cActividadValidacion.Name = "cActividadValidacion"
        Me.cActividadValidacion.ReadOnly = True
        Me.cActividadValidacion.Width = 70
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(649, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 27)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Tiempo Total (Operarios)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTiempoTotalValidacion
        '
        Me.lbTiempoTotalValidacion.BackColor = System.Drawing.Color.LightYellow
        Me.lbTiempoTotalValidacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTiempoTotalValidacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTiempoTotalValidacion.Location = New System.Drawing.Point(649, 40)
        Me.lbTiempoTotalValidacion.Name = "lbTiempoTotalValidacion"
        Me.lbTiempoTotalValidacion.Size = New System.Drawing.Size(96, 22)
        Me.lbTiempoTotalValidacion.TabIndex = 18
        Me.lbTiempoTotalValidacion.Text = "00:00"
        Me.lbTiempoTotalValidacion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(848, 12)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(109, 28)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "Tiempo Paro (Operarios)"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(751, 13)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 27)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Tiempo Marcha (Operarios)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTiempoParoValidacion
        '
        Me.lbTiempoParoValidacion.BackColor = System.Drawing.Color.LightYellow
        Me.lbTiempoParoValidacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTiempoParoValidacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTiempoParoValidacion.Location = New System.Drawing.Point(849, 40)
        Me.lbTiempoParoValidacion.Name = "lbTiempoParoValidacion"
        Me.lbTiempoParoValidacion.Size = New System.Drawing.Size(109, 22)
        Me.lbTiempoParoValidacion.TabIndex = 15
        Me.lbTiempoParoValidacion.Text = "00:00"
        Me.lbTiempoParoValidacion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTiempoMarchaValidacion
        '
        Me.lbTiempoMarchaValidacion.BackColor = System.Drawing.Color.LightYellow
        Me.lbTiempoMarchaValidacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTiempoMarchaValidacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTiempoMarchaValidacion.Location = New System.Drawing.Point(749, 40)
        Me.lbTiempoMarchaValidacion.Name = "lbTiempoMarchaValidacion"
        Me.lbTiempoMarchaValidacion.Size = New System.Drawing.Size(96, 22)
        Me.lbTiempoMarchaValidacion.TabIndex = 14
        Me.lbTiempoMarchaValidacion.Text = "00:00"
        Me.lbTiempoMarchaValidacion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmListadoActividadMaquinas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1324, 774)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.frFiltro)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmListadoActividadMaquinas"
        Me.ShowInTaskbar = False
        Me.Text = "Listado Actividad Máquinas"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgMaquinas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frFiltro.ResumeLayout(False)
        Me.frFiltro.PerformLayout()
        Me.pFecha.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents dgMaquinas As System.Windows.Forms.DataGridView
    Friend WithEvents frFiltro As System.Windows.Forms.GroupBox
    Friend WithEvents btnFiltrar As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pFecha As System.Windows.Forms.Panel
    Friend WithEvents dtDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents chFecha As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbTotalFabricadas As System.Windows.Forms.Label
    Friend WithEvents lbTiempoParo As System.Windows.Forms.Label
    Friend WithEvents lbTiempoMarcha As System.Windows.Forms.Label
    Friend WithEvents lbTotalDesechar As System.Windows.Forms.Label
    Friend WithEvents lbTotalSaldo As System.Windows.Forms.Label
    Friend WithEvents lbTotalOK As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbTiempoTotal As System.Windows.Forms.Label
    Friend WithEvents cNMaquina As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cUdsFabricadas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cUdsOK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cUdsSaldo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cUdsDesechar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTiempoTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTiempoMarcha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTiempoParo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cActividad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTiempoTotalValidacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTiempoMarchaValidacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTiempoParoValidacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cActividadValidacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbTiempoTotalValidacion As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbTiempoParoValidacion As System.Windows.Forms.Label
    Friend WithEvents lbTiempoMarchaValidacion As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
