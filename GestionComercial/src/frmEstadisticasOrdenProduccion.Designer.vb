<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEstadisticasOrdenProduccion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEstadisticasOrdenProduccion))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbColor = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cbTalla = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbArticulo = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbNOrden = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tpProduccionArticulo = New System.Windows.Forms.TabPage
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.dgCantidadesProducidas = New System.Windows.Forms.DataGridView
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lbTiempoMedioPiezaOK = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lbTiempoMedioPieza = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lbTiempoTotalProduccion = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lbTotalPiezasOK = New System.Windows.Forms.Label
        Me.lb = New System.Windows.Forms.Label
        Me.lblTotalPiezasProducidas = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.dgOperariosResumen = New System.Windows.Forms.DataGridView
        Me.cDetalleOperarioResumen = New System.Windows.Forms.DataGridViewButtonColumn
        Me.dgMaquinasResumen = New System.Windows.Forms.DataGridView
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbUnidadesProducir = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbUnidades = New System.Windows.Forms.Label
        Me.tpProcesosArticulo = New System.Windows.Forms.TabPage
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.dgProcesos = New System.Windows.Forms.DataGridView
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.tpOperarios = New System.Windows.Forms.TabPage
        Me.dgOperarios = New System.Windows.Forms.DataGridView
        Me.cDetalleOperario = New System.Windows.Forms.DataGridViewButtonColumn
        Me.tpMaquinas = New System.Windows.Forms.TabPage
        Me.dgMaquinas = New System.Windows.Forms.DataGridView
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
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNNivelProducido = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNombreNivelProducido = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadProducido = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNOperarioResumen = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNombreOperarioResumen = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTiempoOperarioResumen = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNProceso = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNombreProceso = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTiempoProceso = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNOperario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNombreOperario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTiempoOperario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNMaquina = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNombreMaquina = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTiempoMarchaMaquina = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTiempoParoMaquina = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cRendimientoMaquina = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cDetalleMaquina = New System.Windows.Forms.DataGridViewButtonColumn
        Me.cNMaquinaResumen = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNombreMaquinaResumen = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTiempoMarchaResumen = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTiempoParoResumen = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cRendimientoResumen = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cDetalleMaquinaResumen = New System.Windows.Forms.DataGridViewButtonColumn
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpProduccionArticulo.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.dgCantidadesProducidas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dgOperariosResumen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgMaquinasResumen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.tpProcesosArticulo.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgProcesos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.tpOperarios.SuspendLayout()
        CType(Me.dgOperarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpMaquinas.SuspendLayout()
        CType(Me.dgMaquinas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1})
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
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cbColor)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cbTalla)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cbArticulo)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lbNOrden)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1006, 47)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Orden de Producción y Artículo Seleccionado"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(800, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 13)
        Me.Label4.TabIndex = 131
        Me.Label4.Text = "Color:"
        '
        'cbColor
        '
        Me.cbColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbColor.FormattingEnabled = True
        Me.cbColor.Location = New System.Drawing.Point(840, 17)
        Me.cbColor.Name = "cbColor"
        Me.cbColor.Size = New System.Drawing.Size(141, 21)
        Me.cbColor.TabIndex = 130
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(679, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 129
        Me.Label3.Text = "Talla:"
        '
        'cbTalla
        '
        Me.cbTalla.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTalla.FormattingEnabled = True
        Me.cbTalla.Location = New System.Drawing.Point(718, 16)
        Me.cbTalla.Name = "cbTalla"
        Me.cbTalla.Size = New System.Drawing.Size(69, 21)
        Me.cbTalla.TabIndex = 128
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(240, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 127
        Me.Label2.Text = "Artículo:"
        '
        'cbArticulo
        '
        Me.cbArticulo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbArticulo.FormattingEnabled = True
        Me.cbArticulo.Location = New System.Drawing.Point(293, 16)
        Me.cbArticulo.Name = "cbArticulo"
        Me.cbArticulo.Size = New System.Drawing.Size(376, 21)
        Me.cbArticulo.TabIndex = 126
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 13)
        Me.Label1.TabIndex = 125
        Me.Label1.Text = "Orden de Producción:"
        '
        'lbNOrden
        '
        Me.lbNOrden.BackColor = System.Drawing.SystemColors.Info
        Me.lbNOrden.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNOrden.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNOrden.Location = New System.Drawing.Point(124, 16)
        Me.lbNOrden.Name = "lbNOrden"
        Me.lbNOrden.Size = New System.Drawing.Size(98, 21)
        Me.lbNOrden.TabIndex = 124
        Me.lbNOrden.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(1016, 57)
        Me.Panel1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 82)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(1016, 540)
        Me.Panel2.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TabControl1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1006, 530)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Detalle de la Producción del Artículo"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpProduccionArticulo)
        Me.TabControl1.Controls.Add(Me.tpProcesosArticulo)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(3, 16)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1000, 511)
        Me.TabControl1.TabIndex = 3
        '
        'tpProduccionArticulo
        '
        Me.tpProduccionArticulo.Controls.Add(Me.Panel4)
        Me.tpProduccionArticulo.Controls.Add(Me.GroupBox5)
        Me.tpProduccionArticulo.Location = New System.Drawing.Point(4, 22)
        Me.tpProduccionArticulo.Name = "tpProduccionArticulo"
        Me.tpProduccionArticulo.Padding = New System.Windows.Forms.Padding(8)
        Me.tpProduccionArticulo.Size = New System.Drawing.Size(992, 485)
        Me.tpProduccionArticulo.TabIndex = 0
        Me.tpProduccionArticulo.Text = "Cantidades"
        Me.tpProduccionArticulo.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.SplitContainer2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(8, 55)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(0, 8, 0, 0)
        Me.Panel4.Size = New System.Drawing.Size(976, 422)
        Me.Panel4.TabIndex = 3
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 8)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.GroupBox4)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.GroupBox7)
        Me.SplitContainer2.Size = New System.Drawing.Size(976, 414)
        Me.SplitContainer2.SplitterDistance = 231
        Me.SplitContainer2.TabIndex = 2
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.dgCantidadesProducidas)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(8)
        Me.GroupBox4.Size = New System.Drawing.Size(976, 231)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Cantidades Producidas"
        '
        'dgCantidadesProducidas
        '
        Me.dgCantidadesProducidas.AllowUserToAddRows = False
        Me.dgCantidadesProducidas.AllowUserToDeleteRows = False
        Me.dgCantidadesProducidas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgCantidadesProducidas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNNivelProducido, Me.cNombreNivelProducido, Me.cCantidadProducido})
        Me.dgCantidadesProducidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgCantidadesProducidas.Location = New System.Drawing.Point(8, 21)
        Me.dgCantidadesProducidas.Name = "dgCantidadesProducidas"
        Me.dgCantidadesProducidas.ReadOnly = True
        Me.dgCantidadesProducidas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgCantidadesProducidas.Size = New System.Drawing.Size(960, 202)
        Me.dgCantidadesProducidas.TabIndex = 0
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox7.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(3, 3, 8, 8)
        Me.GroupBox7.Size = New System.Drawing.Size(976, 179)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Resumen de Producción"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 230.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.dgOperariosResumen, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.dgMaquinasResumen, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(965, 155)
        Me.TableLayoutPanel1.TabIndex = 137
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lbTiempoMedioPiezaOK)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.lbTiempoMedioPieza)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.lbTiempoTotalProduccion)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.lbTotalPiezasOK)
        Me.Panel3.Controls.Add(Me.lb)
        Me.Panel3.Controls.Add(Me.lblTotalPiezasProducidas)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(230, 155)
        Me.Panel3.TabIndex = 138
        '
        'lbTiempoMedioPiezaOK
        '
        Me.lbTiempoMedioPiezaOK.BackColor = System.Drawing.SystemColors.Info
        Me.lbTiempoMedioPiezaOK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTiempoMedioPiezaOK.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTiempoMedioPiezaOK.Location = New System.Drawing.Point(135, 105)
        Me.lbTiempoMedioPiezaOK.Name = "lbTiempoMedioPiezaOK"
        Me.lbTiempoMedioPiezaOK.Size = New System.Drawing.Size(69, 21)
        Me.lbTiempoMedioPiezaOK.TabIndex = 135
        Me.lbTiempoMedioPiezaOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(14, 109)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(115, 13)
        Me.Label11.TabIndex = 134
        Me.Label11.Text = "Tiempo / Pieza OK (h):"
        '
        'lbTiempoMedioPieza
        '
        Me.lbTiempoMedioPieza.BackColor = System.Drawing.SystemColors.Info
        Me.lbTiempoMedioPieza.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTiempoMedioPieza.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTiempoMedioPieza.Location = New System.Drawing.Point(135, 80)
        Me.lbTiempoMedioPieza.Name = "lbTiempoMedioPieza"
        Me.lbTiempoMedioPieza.Size = New System.Drawing.Size(69, 21)
        Me.lbTiempoMedioPieza.TabIndex = 133
        Me.lbTiempoMedioPieza.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(32, 84)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(97, 13)
        Me.Label10.TabIndex = 132
        Me.Label10.Text = "Tiempo / Pieza (h):"
        '
        'lbTiempoTotalProduccion
        '
        Me.lbTiempoTotalProduccion.BackColor = System.Drawing.SystemColors.Info
        Me.lbTiempoTotalProduccion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTiempoTotalProduccion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTiempoTotalProduccion.Location = New System.Drawing.Point(135, 55)
        Me.lbTiempoTotalProduccion.Name = "lbTiempoTotalProduccion"
        Me.lbTiempoTotalProduccion.Size = New System.Drawing.Size(69, 21)
        Me.lbTiempoTotalProduccion.TabIndex = 131
        Me.lbTiempoTotalProduccion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(42, 59)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(87, 13)
        Me.Label9.TabIndex = 130
        Me.Label9.Text = "Tiempo Total (h):"
        '
        'lbTotalPiezasOK
        '
        Me.lbTotalPiezasOK.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalPiezasOK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalPiezasOK.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalPiezasOK.Location = New System.Drawing.Point(135, 30)
        Me.lbTotalPiezasOK.Name = "lbTotalPiezasOK"
        Me.lbTotalPiezasOK.Size = New System.Drawing.Size(69, 21)
        Me.lbTotalPiezasOK.TabIndex = 129
        Me.lbTotalPiezasOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lb
        '
        Me.lb.AutoSize = True
        Me.lb.Location = New System.Drawing.Point(43, 34)
        Me.lb.Name = "lb"
        Me.lb.Size = New System.Drawing.Size(86, 13)
        Me.lb.TabIndex = 128
        Me.lb.Text = "Total Piezas OK:"
        '
        'lblTotalPiezasProducidas
        '
        Me.lblTotalPiezasProducidas.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalPiezasProducidas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalPiezasProducidas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPiezasProducidas.Location = New System.Drawing.Point(135, 5)
        Me.lblTotalPiezasProducidas.Name = "lblTotalPiezasProducidas"
        Me.lblTotalPiezasProducidas.Size = New System.Drawing.Size(69, 21)
        Me.lblTotalPiezasProducidas.TabIndex = 127
        Me.lblTotalPiezasProducidas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(5, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(124, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Total Piezas Producidas:"
        '
        'dgOperariosResumen
        '
        Me.dgOperariosResumen.AllowUserToAddRows = False
        Me.dgOperariosResumen.AllowUserToDeleteRows = False
        Me.dgOperariosResumen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgOperariosResumen.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNOperarioResumen, Me.cNombreOperarioResumen, Me.cTiempoOperarioResumen, Me.cDetalleOperarioResumen})
        Me.dgOperariosResumen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgOperariosResumen.Location = New System.Drawing.Point(233, 3)
        Me.dgOperariosResumen.Name = "dgOperariosResumen"
        Me.dgOperariosResumen.ReadOnly = True
        Me.dgOperariosResumen.RowHeadersWidth = 20
        Me.dgOperariosResumen.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgOperariosResumen.Size = New System.Drawing.Size(361, 149)
        Me.dgOperariosResumen.TabIndex = 136
        '
        'cDetalleOperarioResumen
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.NullValue = "Detalle"
        Me.cDetalleOperarioResumen.DefaultCellStyle = DataGridViewCellStyle2
        Me.cDetalleOperarioResumen.HeaderText = "Detalle"
        Me.cDetalleOperarioResumen.Name = "cDetalleOperarioResumen"
        Me.cDetalleOperarioResumen.ReadOnly = True
        Me.cDetalleOperarioResumen.Width = 50
        '
        'dgMaquinasResumen
        '
        Me.dgMaquinasResumen.AllowUserToAddRows = False
        Me.dgMaquinasResumen.AllowUserToDeleteRows = False
        Me.dgMaquinasResumen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgMaquinasResumen.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNMaquinaResumen, Me.cNombreMaquinaResumen, Me.cTiempoMarchaResumen, Me.cTiempoParoResumen, Me.cRendimientoResumen, Me.cDetalleMaquinaResumen})
        Me.dgMaquinasResumen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMaquinasResumen.Location = New System.Drawing.Point(600, 3)
        Me.dgMaquinasResumen.Name = "dgMaquinasResumen"
        Me.dgMaquinasResumen.ReadOnly = True
        Me.dgMaquinasResumen.RowHeadersWidth = 20
        Me.dgMaquinasResumen.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgMaquinasResumen.Size = New System.Drawing.Size(362, 149)
        Me.dgMaquinasResumen.TabIndex = 139
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.lbUnidadesProducir)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.lbUnidades)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(976, 47)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Cantidades a Producir"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(262, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 13)
        Me.Label6.TabIndex = 129
        Me.Label6.Text = "Cantidad a Producir:"
        '
        'lbUnidadesProducir
        '
        Me.lbUnidadesProducir.BackColor = System.Drawing.SystemColors.Info
        Me.lbUnidadesProducir.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbUnidadesProducir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUnidadesProducir.Location = New System.Drawing.Point(371, 16)
        Me.lbUnidadesProducir.Name = "lbUnidadesProducir"
        Me.lbUnidadesProducir.Size = New System.Drawing.Size(113, 21)
        Me.lbUnidadesProducir.TabIndex = 128
        Me.lbUnidadesProducir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 13)
        Me.Label5.TabIndex = 127
        Me.Label5.Text = "Cantidad Solicitada:"
        '
        'lbUnidades
        '
        Me.lbUnidades.BackColor = System.Drawing.SystemColors.Info
        Me.lbUnidades.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbUnidades.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUnidades.Location = New System.Drawing.Point(115, 16)
        Me.lbUnidades.Name = "lbUnidades"
        Me.lbUnidades.Size = New System.Drawing.Size(113, 21)
        Me.lbUnidades.TabIndex = 126
        Me.lbUnidades.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tpProcesosArticulo
        '
        Me.tpProcesosArticulo.Controls.Add(Me.SplitContainer1)
        Me.tpProcesosArticulo.Location = New System.Drawing.Point(4, 22)
        Me.tpProcesosArticulo.Name = "tpProcesosArticulo"
        Me.tpProcesosArticulo.Padding = New System.Windows.Forms.Padding(8)
        Me.tpProcesosArticulo.Size = New System.Drawing.Size(992, 485)
        Me.tpProcesosArticulo.TabIndex = 1
        Me.tpProcesosArticulo.Text = "Procesos"
        Me.tpProcesosArticulo.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(8, 8)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox6)
        Me.SplitContainer1.Size = New System.Drawing.Size(976, 469)
        Me.SplitContainer1.SplitterDistance = 168
        Me.SplitContainer1.SplitterWidth = 8
        Me.SplitContainer1.TabIndex = 4
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.dgProcesos)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(8)
        Me.GroupBox3.Size = New System.Drawing.Size(976, 168)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Orden de Producción y Artículo Seleccionado"
        '
        'dgProcesos
        '
        Me.dgProcesos.AllowUserToAddRows = False
        Me.dgProcesos.AllowUserToDeleteRows = False
        Me.dgProcesos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgProcesos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNProceso, Me.cNombreProceso, Me.cTiempoProceso})
        Me.dgProcesos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgProcesos.Location = New System.Drawing.Point(8, 21)
        Me.dgProcesos.Name = "dgProcesos"
        Me.dgProcesos.ReadOnly = True
        Me.dgProcesos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgProcesos.Size = New System.Drawing.Size(960, 139)
        Me.dgProcesos.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TabControl2)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(8)
        Me.GroupBox6.Size = New System.Drawing.Size(976, 293)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Detalle del Proceso"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.tpOperarios)
        Me.TabControl2.Controls.Add(Me.tpMaquinas)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(8, 21)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(960, 264)
        Me.TabControl2.TabIndex = 0
        '
        'tpOperarios
        '
        Me.tpOperarios.Controls.Add(Me.dgOperarios)
        Me.tpOperarios.Location = New System.Drawing.Point(4, 22)
        Me.tpOperarios.Name = "tpOperarios"
        Me.tpOperarios.Padding = New System.Windows.Forms.Padding(3)
        Me.tpOperarios.Size = New System.Drawing.Size(952, 238)
        Me.tpOperarios.TabIndex = 0
        Me.tpOperarios.Text = "Operarios"
        Me.tpOperarios.UseVisualStyleBackColor = True
        '
        'dgOperarios
        '
        Me.dgOperarios.AllowUserToAddRows = False
        Me.dgOperarios.AllowUserToDeleteRows = False
        Me.dgOperarios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgOperarios.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNOperario, Me.cNombreOperario, Me.cTiempoOperario, Me.cDetalleOperario})
        Me.dgOperarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgOperarios.Location = New System.Drawing.Point(3, 3)
        Me.dgOperarios.Name = "dgOperarios"
        Me.dgOperarios.ReadOnly = True
        Me.dgOperarios.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgOperarios.Size = New System.Drawing.Size(946, 232)
        Me.dgOperarios.TabIndex = 1
        '
        'cDetalleOperario
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.NullValue = "Detalle"
        Me.cDetalleOperario.DefaultCellStyle = DataGridViewCellStyle1
        Me.cDetalleOperario.HeaderText = "Detalle"
        Me.cDetalleOperario.Name = "cDetalleOperario"
        Me.cDetalleOperario.ReadOnly = True
        Me.cDetalleOperario.Width = 70
        '
        'tpMaquinas
        '
        Me.tpMaquinas.Controls.Add(Me.dgMaquinas)
        Me.tpMaquinas.Location = New System.Drawing.Point(4, 22)
        Me.tpMaquinas.Name = "tpMaquinas"
        Me.tpMaquinas.Padding = New System.Windows.Forms.Padding(3)
        Me.tpMaquinas.Size = New System.Drawing.Size(952, 238)
        Me.tpMaquinas.TabIndex = 1
        Me.tpMaquinas.Text = "Maquinas"
        Me.tpMaquinas.UseVisualStyleBackColor = True
        '
        'dgMaquinas
        '
        Me.dgMaquinas.AllowUserToAddRows = False
        Me.dgMaquinas.AllowUserToDeleteRows = False
        Me.dgMaquinas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMaquinas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNMaquina, Me.cNombreMaquina, Me.cTiempoMarchaMaquina, Me.cTiempoParoMaquina, Me.cRendimientoMaquina, Me.cDetalleMaquina})
        Me.dgMaquinas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMaquinas.Location = New System.Drawing.Point(3, 3)
        Me.dgMaquinas.Name = "dgMaquinas"
        Me.dgMaquinas.ReadOnly = True
        Me.dgMaquinas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgMaquinas.Size = New System.Drawing.Size(946, 232)
        Me.dgMaquinas.TabIndex = 2
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "NNivel"
        Me.DataGridViewTextBoxColumn1.HeaderText = "NNivel"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Estado"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Estado"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 300
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Finalizadas"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn3.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "NOperario"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Nº Operario"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Operario"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Operario"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 185
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Tiempo"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "0.00"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn6.HeaderText = "Tiempo (h)"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "NMaquina"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Nº Maquina"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "NombreMaquina"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Maquina"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Width = 120
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "TiempoMarcha"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "0.00"
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn9.HeaderText = "T. Marcha (h)"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "TiempoParo"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "0.00"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn10.HeaderText = "T. Paro (h)"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Width = 70
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Rendimiento"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "0.0"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn11.HeaderText = "Rendim. (%)"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Width = 70
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle12.NullValue = "Detalle"
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn12.HeaderText = "Detalle"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "NProceso"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Nº Proceso"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Proceso"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Proceso"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Width = 500
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Tiempo"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.Format = "0.00"
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn15.HeaderText = "Tiempo (h)"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "NOperario"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Nº Operario"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Operario"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Operario"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Width = 500
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Tiempo"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "0.00"
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn18.HeaderText = "Tiempo (h)"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "NMaquina"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Nº Maquina"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "NombreMaquina"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Maquina"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn20.Width = 400
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "TiempoMarcha"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Format = "0.00"
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn21.HeaderText = "T. Marcha (h)"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "TiempoParo"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Format = "0.00"
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn22.HeaderText = "T. Paro (h)"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "Rendimiento"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "0.0"
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn23.HeaderText = "Rendim. (%)"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle18.NullValue = "Detalle"
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn24.HeaderText = "Detalle"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.Width = 70
        '
        'cNNivelProducido
        '
        Me.cNNivelProducido.DataPropertyName = "NNivel"
        Me.cNNivelProducido.HeaderText = "NNivel"
        Me.cNNivelProducido.Name = "cNNivelProducido"
        Me.cNNivelProducido.ReadOnly = True
        Me.cNNivelProducido.Visible = False
        '
        'cNombreNivelProducido
        '
        Me.cNombreNivelProducido.DataPropertyName = "Estado"
        Me.cNombreNivelProducido.HeaderText = "Estado"
        Me.cNombreNivelProducido.Name = "cNombreNivelProducido"
        Me.cNombreNivelProducido.ReadOnly = True
        Me.cNombreNivelProducido.Width = 300
        '
        'cCantidadProducido
        '
        Me.cCantidadProducido.DataPropertyName = "Finalizadas"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadProducido.DefaultCellStyle = DataGridViewCellStyle19
        Me.cCantidadProducido.HeaderText = "Cantidad"
        Me.cCantidadProducido.Name = "cCantidadProducido"
        Me.cCantidadProducido.ReadOnly = True
        '
        'cNOperarioResumen
        '
        Me.cNOperarioResumen.DataPropertyName = "NOperario"
        Me.cNOperarioResumen.HeaderText = "Nº Operario"
        Me.cNOperarioResumen.Name = "cNOperarioResumen"
        Me.cNOperarioResumen.ReadOnly = True
        Me.cNOperarioResumen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNOperarioResumen.Visible = False
        '
        'cNombreOperarioResumen
        '
        Me.cNombreOperarioResumen.DataPropertyName = "Operario"
        Me.cNombreOperarioResumen.HeaderText = "Operario"
        Me.cNombreOperarioResumen.Name = "cNombreOperarioResumen"
        Me.cNombreOperarioResumen.ReadOnly = True
        Me.cNombreOperarioResumen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNombreOperarioResumen.Width = 185
        '
        'cTiempoOperarioResumen
        '
        Me.cTiempoOperarioResumen.DataPropertyName = "Tiempo"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.Format = "0.00"
        Me.cTiempoOperarioResumen.DefaultCellStyle = DataGridViewCellStyle20
        Me.cTiempoOperarioResumen.HeaderText = "Tiempo (h)"
        Me.cTiempoOperarioResumen.Name = "cTiempoOperarioResumen"
        Me.cTiempoOperarioResumen.ReadOnly = True
        Me.cTiempoOperarioResumen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cTiempoOperarioResumen.Width = 80
        '
        'cNProceso
        '
        Me.cNProceso.DataPropertyName = "NProceso"
        Me.cNProceso.HeaderText = "Nº Proceso"
        Me.cNProceso.Name = "cNProceso"
        Me.cNProceso.ReadOnly = True
        Me.cNProceso.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNProceso.Visible = False
        '
        'cNombreProceso
        '
        Me.cNombreProceso.DataPropertyName = "Proceso"
        Me.cNombreProceso.HeaderText = "Proceso"
        Me.cNombreProceso.Name = "cNombreProceso"
        Me.cNombreProceso.ReadOnly = True
        Me.cNombreProceso.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNombreProceso.Width = 500
        '
        'cTiempoProceso
        '
        Me.cTiempoProceso.DataPropertyName = "Tiempo"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.Format = "0.00"
        Me.cTiempoProceso.DefaultCellStyle = DataGridViewCellStyle21
        Me.cTiempoProceso.HeaderText = "Tiempo (h)"
        Me.cTiempoProceso.Name = "cTiempoProceso"
        Me.cTiempoProceso.ReadOnly = True
        Me.cTiempoProceso.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cNOperario
        '
        Me.cNOperario.DataPropertyName = "NOperario"
        Me.cNOperario.HeaderText = "Nº Operario"
        Me.cNOperario.Name = "cNOperario"
        Me.cNOperario.ReadOnly = True
        Me.cNOperario.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNOperario.Visible = False
        '
        'cNombreOperario
        '
        Me.cNombreOperario.DataPropertyName = "Operario"
        Me.cNombreOperario.HeaderText = "Operario"
        Me.cNombreOperario.Name = "cNombreOperario"
        Me.cNombreOperario.ReadOnly = True
        Me.cNombreOperario.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNombreOperario.Width = 500
        '
        'cTiempoOperario
        '
        Me.cTiempoOperario.DataPropertyName = "Tiempo"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle22.Format = "0.00"
        Me.cTiempoOperario.DefaultCellStyle = DataGridViewCellStyle22
        Me.cTiempoOperario.HeaderText = "Tiempo (h)"
        Me.cTiempoOperario.Name = "cTiempoOperario"
        Me.cTiempoOperario.ReadOnly = True
        Me.cTiempoOperario.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cNMaquina
        '
        Me.cNMaquina.DataPropertyName = "NMaquina"
        Me.cNMaquina.HeaderText = "Nº Maquina"
        Me.cNMaquina.Name = "cNMaquina"
        Me.cNMaquina.ReadOnly = True
        Me.cNMaquina.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNMaquina.Visible = False
        '
        'cNombreMaquina
        '
        Me.cNombreMaquina.DataPropertyName = "NombreMaquina"
        Me.cNombreMaquina.HeaderText = "Maquina"
        Me.cNombreMaquina.Name = "cNombreMaquina"
        Me.cNombreMaquina.ReadOnly = True
        Me.cNombreMaquina.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNombreMaquina.Width = 400
        '
        'cTiempoMarchaMaquina
        '
        Me.cTiempoMarchaMaquina.DataPropertyName = "TiempoMarcha"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "0.00"
        Me.cTiempoMarchaMaquina.DefaultCellStyle = DataGridViewCellStyle3
        Me.cTiempoMarchaMaquina.HeaderText = "T. Marcha (h)"
        Me.cTiempoMarchaMaquina.Name = "cTiempoMarchaMaquina"
        Me.cTiempoMarchaMaquina.ReadOnly = True
        Me.cTiempoMarchaMaquina.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cTiempoParoMaquina
        '
        Me.cTiempoParoMaquina.DataPropertyName = "TiempoParo"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "0.00"
        Me.cTiempoParoMaquina.DefaultCellStyle = DataGridViewCellStyle4
        Me.cTiempoParoMaquina.HeaderText = "T. Paro (h)"
        Me.cTiempoParoMaquina.Name = "cTiempoParoMaquina"
        Me.cTiempoParoMaquina.ReadOnly = True
        Me.cTiempoParoMaquina.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cRendimientoMaquina
        '
        Me.cRendimientoMaquina.DataPropertyName = "Rendimiento"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "0.0"
        Me.cRendimientoMaquina.DefaultCellStyle = DataGridViewCellStyle5
        Me.cRendimientoMaquina.HeaderText = "Rendim. (%)"
        Me.cRendimientoMaquina.Name = "cRendimientoMaquina"
        Me.cRendimientoMaquina.ReadOnly = True
        Me.cRendimientoMaquina.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cDetalleMaquina
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.NullValue = "Detalle"
        Me.cDetalleMaquina.DefaultCellStyle = DataGridViewCellStyle11
        Me.cDetalleMaquina.HeaderText = "Detalle"
        Me.cDetalleMaquina.Name = "cDetalleMaquina"
        Me.cDetalleMaquina.ReadOnly = True
        Me.cDetalleMaquina.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cDetalleMaquina.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cDetalleMaquina.Width = 70
        '
        'cNMaquinaResumen
        '
        Me.cNMaquinaResumen.DataPropertyName = "NMaquina"
        Me.cNMaquinaResumen.HeaderText = "Nº Maquina"
        Me.cNMaquinaResumen.Name = "cNMaquinaResumen"
        Me.cNMaquinaResumen.ReadOnly = True
        Me.cNMaquinaResumen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNMaquinaResumen.Visible = False
        '
        'cNombreMaquinaResumen
        '
        Me.cNombreMaquinaResumen.DataPropertyName = "NombreMaquina"
        Me.cNombreMaquinaResumen.HeaderText = "Maquina"
        Me.cNombreMaquinaResumen.Name = "cNombreMaquinaResumen"
        Me.cNombreMaquinaResumen.ReadOnly = True
        Me.cNombreMaquinaResumen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNombreMaquinaResumen.Width = 120
        '
        'cTiempoMarchaResumen
        '
        Me.cTiempoMarchaResumen.DataPropertyName = "TiempoMarcha"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Format = "0.00"
        Me.cTiempoMarchaResumen.DefaultCellStyle = DataGridViewCellStyle23
        Me.cTiempoMarchaResumen.HeaderText = "T. Marcha (h)"
        Me.cTiempoMarchaResumen.Name = "cTiempoMarchaResumen"
        Me.cTiempoMarchaResumen.ReadOnly = True
        Me.cTiempoMarchaResumen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cTiempoMarchaResumen.Width = 80
        '
        'cTiempoParoResumen
        '
        Me.cTiempoParoResumen.DataPropertyName = "TiempoParo"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.Format = "0.00"
        Me.cTiempoParoResumen.DefaultCellStyle = DataGridViewCellStyle24
        Me.cTiempoParoResumen.HeaderText = "T. Paro (h)"
        Me.cTiempoParoResumen.Name = "cTiempoParoResumen"
        Me.cTiempoParoResumen.ReadOnly = True
        Me.cTiempoParoResumen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cTiempoParoResumen.Width = 70
        '
        'cRendimientoResumen
        '
        Me.cRendimientoResumen.DataPropertyName = "Rendimiento"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.Format = "0.0"
        Me.cRendimientoResumen.DefaultCellStyle = DataGridViewCellStyle25
        Me.cRendimientoResumen.HeaderText = "Rendim. (%)"
        Me.cRendimientoResumen.Name = "cRendimientoResumen"
        Me.cRendimientoResumen.ReadOnly = True
        Me.cRendimientoResumen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cRendimientoResumen.Width = 70
        '
        'cDetalleMaquinaResumen
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.NullValue = "Detalle"
        Me.cDetalleMaquinaResumen.DefaultCellStyle = DataGridViewCellStyle26
        Me.cDetalleMaquinaResumen.HeaderText = "Detalle"
        Me.cDetalleMaquinaResumen.Name = "cDetalleMaquinaResumen"
        Me.cDetalleMaquinaResumen.ReadOnly = True
        Me.cDetalleMaquinaResumen.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cDetalleMaquinaResumen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cDetalleMaquinaResumen.Width = 50
        '
        'frmEstadisticasOrdenProduccion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 622)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frmEstadisticasOrdenProduccion"
        Me.Text = "Estadisticas de la Orden de Producción"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tpProduccionArticulo.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.dgCantidadesProducidas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.dgOperariosResumen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgMaquinasResumen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.tpProcesosArticulo.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.dgProcesos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.tpOperarios.ResumeLayout(False)
        CType(Me.dgOperarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpMaquinas.ResumeLayout(False)
        CType(Me.dgMaquinas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbNOrden As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbArticulo As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbColor As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbTalla As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpProduccionArticulo As System.Windows.Forms.TabPage
    Friend WithEvents tpProcesosArticulo As System.Windows.Forms.TabPage
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents tpOperarios As System.Windows.Forms.TabPage
    Friend WithEvents tpMaquinas As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents dgCantidadesProducidas As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents dgProcesos As System.Windows.Forms.DataGridView
    Friend WithEvents dgOperarios As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents dgMaquinas As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbUnidadesProducir As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbUnidades As System.Windows.Forms.Label
    Friend WithEvents cNNivelProducido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombreNivelProducido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadProducido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents cNProceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombreProceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTiempoProceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTotalPiezasProducidas As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbTotalPiezasOK As System.Windows.Forms.Label
    Friend WithEvents lb As System.Windows.Forms.Label
    Friend WithEvents lbTiempoTotalProduccion As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbTiempoMedioPieza As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbTiempoMedioPiezaOK As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dgOperariosResumen As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents dgMaquinasResumen As System.Windows.Forms.DataGridView
    Friend WithEvents cNOperarioResumen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombreOperarioResumen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTiempoOperarioResumen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDetalleOperarioResumen As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cNOperario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombreOperario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTiempoOperario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDetalleOperario As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cNMaquina As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombreMaquina As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTiempoMarchaMaquina As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTiempoParoMaquina As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cRendimientoMaquina As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDetalleMaquina As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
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
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNMaquinaResumen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombreMaquinaResumen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTiempoMarchaResumen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTiempoParoResumen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cRendimientoResumen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDetalleMaquinaResumen As System.Windows.Forms.DataGridViewButtonColumn
End Class
