<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListadoEntradasSalidas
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListadoEntradasSalidas))
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton()
        Me.TablaMovimientos = New System.Windows.Forms.DataGridView()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbTotalEnt = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbTotalSal = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.PanelFamilia = New System.Windows.Forms.Panel()
        Me.ckSubfamilia = New System.Windows.Forms.CheckBox()
        Me.lbRefFamilia = New System.Windows.Forms.Label()
        Me.lbFamilia = New System.Windows.Forms.Label()
        Me.btnBuscarFamilia = New System.Windows.Forms.Button()
        Me.PanelSubfamilia = New System.Windows.Forms.Panel()
        Me.lbRefSubfamilia = New System.Windows.Forms.Label()
        Me.lbSubfamilia = New System.Windows.Forms.Label()
        Me.btnBuscarSubfamilia = New System.Windows.Forms.Button()
        Me.PanelFechaEnt = New System.Windows.Forms.Panel()
        Me.dtDesdeEnt = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dtHastaEnt = New System.Windows.Forms.DateTimePicker()
        Me.ckFechaEnt = New System.Windows.Forms.CheckBox()
        Me.chMovimientos = New System.Windows.Forms.CheckBox()
        Me.ckTemporada2 = New System.Windows.Forms.CheckBox()
        Me.ckCalidad2 = New System.Windows.Forms.CheckBox()
        Me.ckMarca2 = New System.Windows.Forms.CheckBox()
        Me.ckFamilia2 = New System.Windows.Forms.CheckBox()
        Me.ckCategoria2 = New System.Windows.Forms.CheckBox()
        Me.PanelCategoria2 = New System.Windows.Forms.Panel()
        Me.lbRefCategoria2 = New System.Windows.Forms.Label()
        Me.lbCategoria2 = New System.Windows.Forms.Label()
        Me.btnBuscarCategoria2 = New System.Windows.Forms.Button()
        Me.PanelArticulo2 = New System.Windows.Forms.Panel()
        Me.btnBuscarArticulo2 = New System.Windows.Forms.Button()
        Me.txtRefArticulo2 = New System.Windows.Forms.TextBox()
        Me.lbNomArticulo2 = New System.Windows.Forms.Label()
        Me.ckArticulo2 = New System.Windows.Forms.CheckBox()
        Me.PanelFechaSal = New System.Windows.Forms.Panel()
        Me.dtDesdeSal = New System.Windows.Forms.DateTimePicker()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.dtHastaSal = New System.Windows.Forms.DateTimePicker()
        Me.ckFechaSal = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.PanelMarca2 = New System.Windows.Forms.Panel()
        Me.lbRefMarca2 = New System.Windows.Forms.Label()
        Me.btnBuscarMarca2 = New System.Windows.Forms.Button()
        Me.lbMarca2 = New System.Windows.Forms.Label()
        Me.PanelCalidad2 = New System.Windows.Forms.Panel()
        Me.lbRefCalidad2 = New System.Windows.Forms.Label()
        Me.btnBuscarCalidad2 = New System.Windows.Forms.Button()
        Me.lbCalidad2 = New System.Windows.Forms.Label()
        Me.PanelTemporada2 = New System.Windows.Forms.Panel()
        Me.lbRefTemporada2 = New System.Windows.Forms.Label()
        Me.btnBuscarTemporada2 = New System.Windows.Forms.Button()
        Me.lbTemporada2 = New System.Windows.Forms.Label()
        Me.cmMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.VerDetalleDeEntradasYSalidasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNArticulo2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferencia2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cArticulo2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColor2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTalla2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantSal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantEnt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.TablaMovimientos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.PanelFamilia.SuspendLayout()
        Me.PanelSubfamilia.SuspendLayout()
        Me.PanelFechaEnt.SuspendLayout()
        Me.PanelCategoria2.SuspendLayout()
        Me.PanelArticulo2.SuspendLayout()
        Me.PanelFechaSal.SuspendLayout()
        Me.PanelMarca2.SuspendLayout()
        Me.PanelCalidad2.SuspendLayout()
        Me.PanelTemporada2.SuspendLayout()
        Me.cmMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnImprimir})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1104, 25)
        Me.ToolStrip1.TabIndex = 7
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
        'TablaMovimientos
        '
        Me.TablaMovimientos.AllowUserToAddRows = False
        Me.TablaMovimientos.AllowUserToDeleteRows = False
        Me.TablaMovimientos.AllowUserToOrderColumns = True
        Me.TablaMovimientos.AllowUserToResizeRows = False
        Me.TablaMovimientos.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.TablaMovimientos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TablaMovimientos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNArticulo2, Me.cReferencia2, Me.cArticulo2, Me.cColor2, Me.cTalla2, Me.cCantSal, Me.cCantEnt})
        Me.TablaMovimientos.ContextMenuStrip = Me.cmMenu
        Me.TablaMovimientos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaMovimientos.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.TablaMovimientos.Location = New System.Drawing.Point(0, 308)
        Me.TablaMovimientos.Name = "TablaMovimientos"
        Me.TablaMovimientos.RowHeadersWidth = 30
        Me.TablaMovimientos.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.AliceBlue
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaMovimientos.RowsDefaultCellStyle = DataGridViewCellStyle16
        Me.TablaMovimientos.RowTemplate.Height = 18
        Me.TablaMovimientos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TablaMovimientos.Size = New System.Drawing.Size(1104, 351)
        Me.TablaMovimientos.TabIndex = 9
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.lbTotalEnt)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.lbTotalSal)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox3.Location = New System.Drawing.Point(0, 659)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1104, 52)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(419, 13)
        Me.Label9.TabIndex = 295
        Me.Label9.Text = "Botón derecho sobre la linea para ver las entradas y salidas del artículo"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbTotalEnt
        '
        Me.lbTotalEnt.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalEnt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalEnt.Location = New System.Drawing.Point(796, 19)
        Me.lbTotalEnt.Name = "lbTotalEnt"
        Me.lbTotalEnt.Size = New System.Drawing.Size(107, 19)
        Me.lbTotalEnt.TabIndex = 11
        Me.lbTotalEnt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(687, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(82, 13)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Total Entradas :"
        '
        'lbTotalSal
        '
        Me.lbTotalSal.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalSal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalSal.Location = New System.Drawing.Point(546, 19)
        Me.lbTotalSal.Name = "lbTotalSal"
        Me.lbTotalSal.Size = New System.Drawing.Size(107, 19)
        Me.lbTotalSal.TabIndex = 9
        Me.lbTotalSal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(453, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(74, 13)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "Total Salidas :"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.PanelFamilia)
        Me.GroupBox4.Controls.Add(Me.PanelFechaEnt)
        Me.GroupBox4.Controls.Add(Me.ckFechaEnt)
        Me.GroupBox4.Controls.Add(Me.chMovimientos)
        Me.GroupBox4.Controls.Add(Me.ckTemporada2)
        Me.GroupBox4.Controls.Add(Me.ckCalidad2)
        Me.GroupBox4.Controls.Add(Me.ckMarca2)
        Me.GroupBox4.Controls.Add(Me.ckFamilia2)
        Me.GroupBox4.Controls.Add(Me.ckCategoria2)
        Me.GroupBox4.Controls.Add(Me.PanelCategoria2)
        Me.GroupBox4.Controls.Add(Me.PanelArticulo2)
        Me.GroupBox4.Controls.Add(Me.ckArticulo2)
        Me.GroupBox4.Controls.Add(Me.PanelFechaSal)
        Me.GroupBox4.Controls.Add(Me.ckFechaSal)
        Me.GroupBox4.Controls.Add(Me.Button3)
        Me.GroupBox4.Controls.Add(Me.PanelMarca2)
        Me.GroupBox4.Controls.Add(Me.PanelCalidad2)
        Me.GroupBox4.Controls.Add(Me.PanelTemporada2)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Location = New System.Drawing.Point(0, 25)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1104, 283)
        Me.GroupBox4.TabIndex = 8
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Filtro"
        '
        'PanelFamilia
        '
        Me.PanelFamilia.Controls.Add(Me.ckSubfamilia)
        Me.PanelFamilia.Controls.Add(Me.lbRefFamilia)
        Me.PanelFamilia.Controls.Add(Me.lbFamilia)
        Me.PanelFamilia.Controls.Add(Me.btnBuscarFamilia)
        Me.PanelFamilia.Controls.Add(Me.PanelSubfamilia)
        Me.PanelFamilia.Location = New System.Drawing.Point(122, 41)
        Me.PanelFamilia.Name = "PanelFamilia"
        Me.PanelFamilia.Size = New System.Drawing.Size(775, 48)
        Me.PanelFamilia.TabIndex = 312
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
        Me.btnBuscarFamilia.Location = New System.Drawing.Point(734, 0)
        Me.btnBuscarFamilia.Name = "btnBuscarFamilia"
        Me.btnBuscarFamilia.Size = New System.Drawing.Size(31, 21)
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
        Me.btnBuscarSubfamilia.Location = New System.Drawing.Point(642, 1)
        Me.btnBuscarSubfamilia.Name = "btnBuscarSubfamilia"
        Me.btnBuscarSubfamilia.Size = New System.Drawing.Size(31, 21)
        Me.btnBuscarSubfamilia.TabIndex = 293
        Me.btnBuscarSubfamilia.TabStop = False
        '
        'PanelFechaEnt
        '
        Me.PanelFechaEnt.Controls.Add(Me.dtDesdeEnt)
        Me.PanelFechaEnt.Controls.Add(Me.Label5)
        Me.PanelFechaEnt.Controls.Add(Me.Label7)
        Me.PanelFechaEnt.Controls.Add(Me.dtHastaEnt)
        Me.PanelFechaEnt.Location = New System.Drawing.Point(167, 226)
        Me.PanelFechaEnt.Name = "PanelFechaEnt"
        Me.PanelFechaEnt.Size = New System.Drawing.Size(477, 26)
        Me.PanelFechaEnt.TabIndex = 294
        Me.PanelFechaEnt.Visible = False
        '
        'dtDesdeEnt
        '
        Me.dtDesdeEnt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesdeEnt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesdeEnt.Location = New System.Drawing.Point(66, 4)
        Me.dtDesdeEnt.Name = "dtDesdeEnt"
        Me.dtDesdeEnt.Size = New System.Drawing.Size(110, 21)
        Me.dtDesdeEnt.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 15)
        Me.Label5.TabIndex = 165
        Me.Label5.Text = "Desde:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(182, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 15)
        Me.Label7.TabIndex = 167
        Me.Label7.Text = "Hasta:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtHastaEnt
        '
        Me.dtHastaEnt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHastaEnt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHastaEnt.Location = New System.Drawing.Point(245, 4)
        Me.dtHastaEnt.Name = "dtHastaEnt"
        Me.dtHastaEnt.Size = New System.Drawing.Size(110, 21)
        Me.dtHastaEnt.TabIndex = 1
        '
        'ckFechaEnt
        '
        Me.ckFechaEnt.AutoSize = True
        Me.ckFechaEnt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckFechaEnt.Location = New System.Drawing.Point(8, 234)
        Me.ckFechaEnt.Name = "ckFechaEnt"
        Me.ckFechaEnt.Size = New System.Drawing.Size(113, 17)
        Me.ckFechaEnt.TabIndex = 293
        Me.ckFechaEnt.Text = "Fecha Entradas"
        '
        'chMovimientos
        '
        Me.chMovimientos.AutoSize = True
        Me.chMovimientos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chMovimientos.Location = New System.Drawing.Point(8, 261)
        Me.chMovimientos.Name = "chMovimientos"
        Me.chMovimientos.Size = New System.Drawing.Size(253, 17)
        Me.chMovimientos.TabIndex = 292
        Me.chMovimientos.Text = "Mostrar Sólo Articulos Con Movimientos"
        '
        'ckTemporada2
        '
        Me.ckTemporada2.AutoSize = True
        Me.ckTemporada2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckTemporada2.Location = New System.Drawing.Point(8, 145)
        Me.ckTemporada2.Name = "ckTemporada2"
        Me.ckTemporada2.Size = New System.Drawing.Size(91, 17)
        Me.ckTemporada2.TabIndex = 4
        Me.ckTemporada2.Text = "Temporada"
        '
        'ckCalidad2
        '
        Me.ckCalidad2.AutoSize = True
        Me.ckCalidad2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckCalidad2.Location = New System.Drawing.Point(8, 120)
        Me.ckCalidad2.Name = "ckCalidad2"
        Me.ckCalidad2.Size = New System.Drawing.Size(69, 17)
        Me.ckCalidad2.TabIndex = 3
        Me.ckCalidad2.Text = "Calidad"
        '
        'ckMarca2
        '
        Me.ckMarca2.AutoSize = True
        Me.ckMarca2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckMarca2.Location = New System.Drawing.Point(8, 94)
        Me.ckMarca2.Name = "ckMarca2"
        Me.ckMarca2.Size = New System.Drawing.Size(60, 17)
        Me.ckMarca2.TabIndex = 2
        Me.ckMarca2.Text = "Marca"
        '
        'ckFamilia2
        '
        Me.ckFamilia2.AutoSize = True
        Me.ckFamilia2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckFamilia2.Location = New System.Drawing.Point(8, 45)
        Me.ckFamilia2.Name = "ckFamilia2"
        Me.ckFamilia2.Size = New System.Drawing.Size(66, 17)
        Me.ckFamilia2.TabIndex = 1
        Me.ckFamilia2.Text = "Familia"
        '
        'ckCategoria2
        '
        Me.ckCategoria2.AutoSize = True
        Me.ckCategoria2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckCategoria2.Location = New System.Drawing.Point(8, 20)
        Me.ckCategoria2.Name = "ckCategoria2"
        Me.ckCategoria2.Size = New System.Drawing.Size(82, 17)
        Me.ckCategoria2.TabIndex = 0
        Me.ckCategoria2.Text = "Categoría"
        '
        'PanelCategoria2
        '
        Me.PanelCategoria2.Controls.Add(Me.lbRefCategoria2)
        Me.PanelCategoria2.Controls.Add(Me.lbCategoria2)
        Me.PanelCategoria2.Controls.Add(Me.btnBuscarCategoria2)
        Me.PanelCategoria2.Location = New System.Drawing.Point(167, 15)
        Me.PanelCategoria2.Name = "PanelCategoria2"
        Me.PanelCategoria2.Size = New System.Drawing.Size(730, 23)
        Me.PanelCategoria2.TabIndex = 284
        Me.PanelCategoria2.Visible = False
        '
        'lbRefCategoria2
        '
        Me.lbRefCategoria2.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefCategoria2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefCategoria2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefCategoria2.Location = New System.Drawing.Point(0, 0)
        Me.lbRefCategoria2.Name = "lbRefCategoria2"
        Me.lbRefCategoria2.Size = New System.Drawing.Size(119, 21)
        Me.lbRefCategoria2.TabIndex = 283
        Me.lbRefCategoria2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCategoria2
        '
        Me.lbCategoria2.BackColor = System.Drawing.SystemColors.Info
        Me.lbCategoria2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCategoria2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCategoria2.Location = New System.Drawing.Point(126, 0)
        Me.lbCategoria2.Name = "lbCategoria2"
        Me.lbCategoria2.Size = New System.Drawing.Size(555, 21)
        Me.lbCategoria2.TabIndex = 282
        Me.lbCategoria2.Text = "<NINGUNA>"
        Me.lbCategoria2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarCategoria2
        '
        Me.btnBuscarCategoria2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCategoria2.Image = CType(resources.GetObject("btnBuscarCategoria2.Image"), System.Drawing.Image)
        Me.btnBuscarCategoria2.Location = New System.Drawing.Point(689, 0)
        Me.btnBuscarCategoria2.Name = "btnBuscarCategoria2"
        Me.btnBuscarCategoria2.Size = New System.Drawing.Size(31, 21)
        Me.btnBuscarCategoria2.TabIndex = 264
        Me.btnBuscarCategoria2.TabStop = False
        '
        'PanelArticulo2
        '
        Me.PanelArticulo2.Controls.Add(Me.btnBuscarArticulo2)
        Me.PanelArticulo2.Controls.Add(Me.txtRefArticulo2)
        Me.PanelArticulo2.Controls.Add(Me.lbNomArticulo2)
        Me.PanelArticulo2.Location = New System.Drawing.Point(167, 167)
        Me.PanelArticulo2.Name = "PanelArticulo2"
        Me.PanelArticulo2.Size = New System.Drawing.Size(730, 26)
        Me.PanelArticulo2.TabIndex = 6
        Me.PanelArticulo2.Visible = False
        '
        'btnBuscarArticulo2
        '
        Me.btnBuscarArticulo2.Image = CType(resources.GetObject("btnBuscarArticulo2.Image"), System.Drawing.Image)
        Me.btnBuscarArticulo2.Location = New System.Drawing.Point(136, 2)
        Me.btnBuscarArticulo2.Name = "btnBuscarArticulo2"
        Me.btnBuscarArticulo2.Size = New System.Drawing.Size(31, 24)
        Me.btnBuscarArticulo2.TabIndex = 134
        Me.btnBuscarArticulo2.TabStop = False
        '
        'txtRefArticulo2
        '
        Me.txtRefArticulo2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefArticulo2.Location = New System.Drawing.Point(3, 4)
        Me.txtRefArticulo2.MaxLength = 50
        Me.txtRefArticulo2.Name = "txtRefArticulo2"
        Me.txtRefArticulo2.Size = New System.Drawing.Size(125, 21)
        Me.txtRefArticulo2.TabIndex = 0
        '
        'lbNomArticulo2
        '
        Me.lbNomArticulo2.BackColor = System.Drawing.SystemColors.Info
        Me.lbNomArticulo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNomArticulo2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNomArticulo2.Location = New System.Drawing.Point(175, 4)
        Me.lbNomArticulo2.Name = "lbNomArticulo2"
        Me.lbNomArticulo2.Size = New System.Drawing.Size(506, 21)
        Me.lbNomArticulo2.TabIndex = 135
        Me.lbNomArticulo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ckArticulo2
        '
        Me.ckArticulo2.AutoSize = True
        Me.ckArticulo2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckArticulo2.Location = New System.Drawing.Point(8, 175)
        Me.ckArticulo2.Name = "ckArticulo2"
        Me.ckArticulo2.Size = New System.Drawing.Size(69, 17)
        Me.ckArticulo2.TabIndex = 5
        Me.ckArticulo2.Text = "Artículo"
        '
        'PanelFechaSal
        '
        Me.PanelFechaSal.Controls.Add(Me.dtDesdeSal)
        Me.PanelFechaSal.Controls.Add(Me.Label18)
        Me.PanelFechaSal.Controls.Add(Me.Label19)
        Me.PanelFechaSal.Controls.Add(Me.dtHastaSal)
        Me.PanelFechaSal.Location = New System.Drawing.Point(167, 197)
        Me.PanelFechaSal.Name = "PanelFechaSal"
        Me.PanelFechaSal.Size = New System.Drawing.Size(477, 26)
        Me.PanelFechaSal.TabIndex = 8
        Me.PanelFechaSal.Visible = False
        '
        'dtDesdeSal
        '
        Me.dtDesdeSal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesdeSal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesdeSal.Location = New System.Drawing.Point(66, 4)
        Me.dtDesdeSal.Name = "dtDesdeSal"
        Me.dtDesdeSal.Size = New System.Drawing.Size(110, 21)
        Me.dtDesdeSal.TabIndex = 0
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(3, 7)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(58, 15)
        Me.Label18.TabIndex = 165
        Me.Label18.Text = "Desde:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(182, 7)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(58, 15)
        Me.Label19.TabIndex = 167
        Me.Label19.Text = "Hasta:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtHastaSal
        '
        Me.dtHastaSal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHastaSal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHastaSal.Location = New System.Drawing.Point(245, 4)
        Me.dtHastaSal.Name = "dtHastaSal"
        Me.dtHastaSal.Size = New System.Drawing.Size(110, 21)
        Me.dtHastaSal.TabIndex = 1
        '
        'ckFechaSal
        '
        Me.ckFechaSal.AutoSize = True
        Me.ckFechaSal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckFechaSal.Location = New System.Drawing.Point(8, 205)
        Me.ckFechaSal.Name = "ckFechaSal"
        Me.ckFechaSal.Size = New System.Drawing.Size(104, 17)
        Me.ckFechaSal.TabIndex = 7
        Me.ckFechaSal.Text = "Fecha Salidas"
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(957, 239)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(143, 38)
        Me.Button3.TabIndex = 9
        Me.Button3.TabStop = False
        Me.Button3.Text = "Generar Lista"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelMarca2
        '
        Me.PanelMarca2.Controls.Add(Me.lbRefMarca2)
        Me.PanelMarca2.Controls.Add(Me.btnBuscarMarca2)
        Me.PanelMarca2.Controls.Add(Me.lbMarca2)
        Me.PanelMarca2.Location = New System.Drawing.Point(167, 90)
        Me.PanelMarca2.Name = "PanelMarca2"
        Me.PanelMarca2.Size = New System.Drawing.Size(730, 23)
        Me.PanelMarca2.TabIndex = 286
        Me.PanelMarca2.Visible = False
        '
        'lbRefMarca2
        '
        Me.lbRefMarca2.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefMarca2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefMarca2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefMarca2.Location = New System.Drawing.Point(0, 0)
        Me.lbRefMarca2.Name = "lbRefMarca2"
        Me.lbRefMarca2.Size = New System.Drawing.Size(119, 21)
        Me.lbRefMarca2.TabIndex = 276
        Me.lbRefMarca2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarMarca2
        '
        Me.btnBuscarMarca2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarMarca2.Image = CType(resources.GetObject("btnBuscarMarca2.Image"), System.Drawing.Image)
        Me.btnBuscarMarca2.Location = New System.Drawing.Point(689, 0)
        Me.btnBuscarMarca2.Name = "btnBuscarMarca2"
        Me.btnBuscarMarca2.Size = New System.Drawing.Size(31, 21)
        Me.btnBuscarMarca2.TabIndex = 266
        Me.btnBuscarMarca2.TabStop = False
        '
        'lbMarca2
        '
        Me.lbMarca2.BackColor = System.Drawing.SystemColors.Info
        Me.lbMarca2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMarca2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMarca2.Location = New System.Drawing.Point(126, 0)
        Me.lbMarca2.Name = "lbMarca2"
        Me.lbMarca2.Size = New System.Drawing.Size(555, 21)
        Me.lbMarca2.TabIndex = 275
        Me.lbMarca2.Text = "<NINGUNA>"
        Me.lbMarca2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelCalidad2
        '
        Me.PanelCalidad2.Controls.Add(Me.lbRefCalidad2)
        Me.PanelCalidad2.Controls.Add(Me.btnBuscarCalidad2)
        Me.PanelCalidad2.Controls.Add(Me.lbCalidad2)
        Me.PanelCalidad2.Location = New System.Drawing.Point(167, 116)
        Me.PanelCalidad2.Name = "PanelCalidad2"
        Me.PanelCalidad2.Size = New System.Drawing.Size(730, 23)
        Me.PanelCalidad2.TabIndex = 288
        Me.PanelCalidad2.Visible = False
        '
        'lbRefCalidad2
        '
        Me.lbRefCalidad2.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefCalidad2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefCalidad2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefCalidad2.Location = New System.Drawing.Point(0, 0)
        Me.lbRefCalidad2.Name = "lbRefCalidad2"
        Me.lbRefCalidad2.Size = New System.Drawing.Size(119, 21)
        Me.lbRefCalidad2.TabIndex = 278
        Me.lbRefCalidad2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarCalidad2
        '
        Me.btnBuscarCalidad2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCalidad2.Image = CType(resources.GetObject("btnBuscarCalidad2.Image"), System.Drawing.Image)
        Me.btnBuscarCalidad2.Location = New System.Drawing.Point(689, 0)
        Me.btnBuscarCalidad2.Name = "btnBuscarCalidad2"
        Me.btnBuscarCalidad2.Size = New System.Drawing.Size(31, 21)
        Me.btnBuscarCalidad2.TabIndex = 267
        Me.btnBuscarCalidad2.TabStop = False
        '
        'lbCalidad2
        '
        Me.lbCalidad2.BackColor = System.Drawing.SystemColors.Info
        Me.lbCalidad2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCalidad2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCalidad2.Location = New System.Drawing.Point(126, 0)
        Me.lbCalidad2.Name = "lbCalidad2"
        Me.lbCalidad2.Size = New System.Drawing.Size(555, 21)
        Me.lbCalidad2.TabIndex = 277
        Me.lbCalidad2.Text = "<NINGUNA>"
        Me.lbCalidad2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelTemporada2
        '
        Me.PanelTemporada2.Controls.Add(Me.lbRefTemporada2)
        Me.PanelTemporada2.Controls.Add(Me.btnBuscarTemporada2)
        Me.PanelTemporada2.Controls.Add(Me.lbTemporada2)
        Me.PanelTemporada2.Location = New System.Drawing.Point(167, 142)
        Me.PanelTemporada2.Name = "PanelTemporada2"
        Me.PanelTemporada2.Size = New System.Drawing.Size(730, 23)
        Me.PanelTemporada2.TabIndex = 289
        Me.PanelTemporada2.Visible = False
        '
        'lbRefTemporada2
        '
        Me.lbRefTemporada2.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefTemporada2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefTemporada2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefTemporada2.Location = New System.Drawing.Point(0, 0)
        Me.lbRefTemporada2.Name = "lbRefTemporada2"
        Me.lbRefTemporada2.Size = New System.Drawing.Size(119, 21)
        Me.lbRefTemporada2.TabIndex = 280
        Me.lbRefTemporada2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarTemporada2
        '
        Me.btnBuscarTemporada2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarTemporada2.Image = CType(resources.GetObject("btnBuscarTemporada2.Image"), System.Drawing.Image)
        Me.btnBuscarTemporada2.Location = New System.Drawing.Point(689, 0)
        Me.btnBuscarTemporada2.Name = "btnBuscarTemporada2"
        Me.btnBuscarTemporada2.Size = New System.Drawing.Size(31, 21)
        Me.btnBuscarTemporada2.TabIndex = 268
        Me.btnBuscarTemporada2.TabStop = False
        '
        'lbTemporada2
        '
        Me.lbTemporada2.BackColor = System.Drawing.SystemColors.Info
        Me.lbTemporada2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTemporada2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTemporada2.Location = New System.Drawing.Point(126, 0)
        Me.lbTemporada2.Name = "lbTemporada2"
        Me.lbTemporada2.Size = New System.Drawing.Size(555, 21)
        Me.lbTemporada2.TabIndex = 279
        Me.lbTemporada2.Text = "<NINGUNA>"
        Me.lbTemporada2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.DataGridViewTextBoxColumn3.Width = 300
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn4.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 110
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn5.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 110
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn6.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Cant. Sal."
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.ToolTipText = "Cantidad Salidas"
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn7.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn7.HeaderText = "Cant. Ent."
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.ToolTipText = "Cantidad Entradas"
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'cNArticulo2
        '
        Me.cNArticulo2.DataPropertyName = "NArticulo"
        Me.cNArticulo2.FillWeight = 60.0!
        Me.cNArticulo2.HeaderText = ">"
        Me.cNArticulo2.Name = "cNArticulo2"
        Me.cNArticulo2.ReadOnly = True
        Me.cNArticulo2.Width = 45
        '
        'cReferencia2
        '
        Me.cReferencia2.DataPropertyName = "Referencia"
        Me.cReferencia2.FillWeight = 60.0!
        Me.cReferencia2.HeaderText = "Referencia"
        Me.cReferencia2.Name = "cReferencia2"
        Me.cReferencia2.ReadOnly = True
        Me.cReferencia2.Width = 120
        '
        'cArticulo2
        '
        Me.cArticulo2.DataPropertyName = "Nombre"
        Me.cArticulo2.FillWeight = 60.0!
        Me.cArticulo2.HeaderText = "Artículo"
        Me.cArticulo2.Name = "cArticulo2"
        Me.cArticulo2.ReadOnly = True
        Me.cArticulo2.Width = 300
        '
        'cColor2
        '
        Me.cColor2.DataPropertyName = "Color"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.cColor2.DefaultCellStyle = DataGridViewCellStyle6
        Me.cColor2.FillWeight = 60.0!
        Me.cColor2.HeaderText = "Color"
        Me.cColor2.Name = "cColor2"
        Me.cColor2.ReadOnly = True
        Me.cColor2.Width = 110
        '
        'cTalla2
        '
        Me.cTalla2.DataPropertyName = "Talla"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cTalla2.DefaultCellStyle = DataGridViewCellStyle7
        Me.cTalla2.FillWeight = 60.0!
        Me.cTalla2.HeaderText = "Talla"
        Me.cTalla2.Name = "cTalla2"
        Me.cTalla2.ReadOnly = True
        Me.cTalla2.Width = 110
        '
        'cCantSal
        '
        Me.cCantSal.DataPropertyName = "CantidadSalida"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "#,###,##0.00"
        Me.cCantSal.DefaultCellStyle = DataGridViewCellStyle8
        Me.cCantSal.FillWeight = 60.0!
        Me.cCantSal.HeaderText = "Cant. Sal."
        Me.cCantSal.Name = "cCantSal"
        Me.cCantSal.ReadOnly = True
        Me.cCantSal.ToolTipText = "Cantidad Salidas"
        Me.cCantSal.Width = 80
        '
        'cCantEnt
        '
        Me.cCantEnt.DataPropertyName = "CantidadEntrada"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "#,###,##0.00"
        Me.cCantEnt.DefaultCellStyle = DataGridViewCellStyle9
        Me.cCantEnt.FillWeight = 60.0!
        Me.cCantEnt.HeaderText = "Cant. Ent."
        Me.cCantEnt.Name = "cCantEnt"
        Me.cCantEnt.ReadOnly = True
        Me.cCantEnt.ToolTipText = "Cantidad Entradas"
        Me.cCantEnt.Width = 80
        '
        'frmListadoEntradasSalidas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1104, 711)
        Me.ControlBox = False
        Me.Controls.Add(Me.TablaMovimientos)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.ToolStrip1)
        Me.KeyPreview = True
        Me.Name = "frmListadoEntradasSalidas"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Listado de Entradas y Salidas"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.TablaMovimientos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.PanelFamilia.ResumeLayout(False)
        Me.PanelFamilia.PerformLayout()
        Me.PanelSubfamilia.ResumeLayout(False)
        Me.PanelFechaEnt.ResumeLayout(False)
        Me.PanelCategoria2.ResumeLayout(False)
        Me.PanelArticulo2.ResumeLayout(False)
        Me.PanelArticulo2.PerformLayout()
        Me.PanelFechaSal.ResumeLayout(False)
        Me.PanelMarca2.ResumeLayout(False)
        Me.PanelCalidad2.ResumeLayout(False)
        Me.PanelTemporada2.ResumeLayout(False)
        Me.cmMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents TablaMovimientos As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbTotalEnt As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbTotalSal As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents PanelFechaEnt As System.Windows.Forms.Panel
    Friend WithEvents dtDesdeEnt As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtHastaEnt As System.Windows.Forms.DateTimePicker
    Friend WithEvents ckFechaEnt As System.Windows.Forms.CheckBox
    Friend WithEvents chMovimientos As System.Windows.Forms.CheckBox
    Friend WithEvents ckTemporada2 As System.Windows.Forms.CheckBox
    Friend WithEvents ckCalidad2 As System.Windows.Forms.CheckBox
    Friend WithEvents ckMarca2 As System.Windows.Forms.CheckBox
    Friend WithEvents ckFamilia2 As System.Windows.Forms.CheckBox
    Friend WithEvents ckCategoria2 As System.Windows.Forms.CheckBox
    Friend WithEvents PanelCategoria2 As System.Windows.Forms.Panel
    Friend WithEvents lbRefCategoria2 As System.Windows.Forms.Label
    Friend WithEvents lbCategoria2 As System.Windows.Forms.Label
    Friend WithEvents btnBuscarCategoria2 As System.Windows.Forms.Button
    Friend WithEvents PanelArticulo2 As System.Windows.Forms.Panel
    Friend WithEvents btnBuscarArticulo2 As System.Windows.Forms.Button
    Friend WithEvents txtRefArticulo2 As System.Windows.Forms.TextBox
    Friend WithEvents lbNomArticulo2 As System.Windows.Forms.Label
    Friend WithEvents ckArticulo2 As System.Windows.Forms.CheckBox
    Friend WithEvents PanelFechaSal As System.Windows.Forms.Panel
    Friend WithEvents dtDesdeSal As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents dtHastaSal As System.Windows.Forms.DateTimePicker
    Friend WithEvents ckFechaSal As System.Windows.Forms.CheckBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents PanelMarca2 As System.Windows.Forms.Panel
    Friend WithEvents lbRefMarca2 As System.Windows.Forms.Label
    Friend WithEvents btnBuscarMarca2 As System.Windows.Forms.Button
    Friend WithEvents lbMarca2 As System.Windows.Forms.Label
    Friend WithEvents PanelCalidad2 As System.Windows.Forms.Panel
    Friend WithEvents lbRefCalidad2 As System.Windows.Forms.Label
    Friend WithEvents btnBuscarCalidad2 As System.Windows.Forms.Button
    Friend WithEvents lbCalidad2 As System.Windows.Forms.Label
    Friend WithEvents PanelTemporada2 As System.Windows.Forms.Panel
    Friend WithEvents lbRefTemporada2 As System.Windows.Forms.Label
    Friend WithEvents btnBuscarTemporada2 As System.Windows.Forms.Button
    Friend WithEvents lbTemporada2 As System.Windows.Forms.Label
    Friend WithEvents cmMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents VerDetalleDeEntradasYSalidasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelFamilia As System.Windows.Forms.Panel
    Friend WithEvents ckSubfamilia As System.Windows.Forms.CheckBox
    Friend WithEvents lbRefFamilia As System.Windows.Forms.Label
    Friend WithEvents lbFamilia As System.Windows.Forms.Label
    Friend WithEvents btnBuscarFamilia As System.Windows.Forms.Button
    Friend WithEvents PanelSubfamilia As System.Windows.Forms.Panel
    Friend WithEvents lbRefSubfamilia As System.Windows.Forms.Label
    Friend WithEvents lbSubfamilia As System.Windows.Forms.Label
    Friend WithEvents btnBuscarSubfamilia As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNArticulo2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferencia2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cArticulo2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTalla2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantSal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantEnt As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
