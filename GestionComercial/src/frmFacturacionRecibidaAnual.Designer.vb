<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFacturacionRecibidaAnual
    Inherits System.Windows.Forms.Form

    'Form invalida a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFacturacionRecibidaAnual))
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
        Me.Label23 = New System.Windows.Forms.Label()
        Me.udAño = New System.Windows.Forms.NumericUpDown()
        Me.tpTabla = New System.Windows.Forms.TabPage()
        Me.Tabla = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton()
        Me.cbSerie = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbTipoGrafica = New System.Windows.Forms.ComboBox()
        Me.tpGrafica = New System.Windows.Forms.TabPage()
        Me.rbCobrado = New System.Windows.Forms.RadioButton()
        Me.btnFiltrar = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rbPendiente = New System.Windows.Forms.RadioButton()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbTotalRecargo = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbTotalRetencion = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbTotalIva = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbTotalBase = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbTotalFactura = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbTotalCobFactura = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbTotalPteFactura = New System.Windows.Forms.Label()
        Me.btnBuscarProveedor = New System.Windows.Forms.Button()
        Me.chCobradas = New System.Windows.Forms.CheckBox()
        Me.ckSerie = New System.Windows.Forms.CheckBox()
        Me.txtProveedor = New System.Windows.Forms.TextBox()
        Me.chProveedor = New System.Windows.Forms.CheckBox()
        Me.frFiltro = New System.Windows.Forms.GroupBox()
        Me.cNMes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cBaseImp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImporteIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImporteRecargo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImporteRetencion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCobrado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPendiente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelGrafica = New System.Windows.Forms.Panel()
        CType(Me.udAño, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpTabla.SuspendLayout()
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tpGrafica.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.frFiltro.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(103, 21)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(34, 13)
        Me.Label23.TabIndex = 303
        Me.Label23.Text = "Año:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'udAño
        '
        Me.udAño.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udAño.Location = New System.Drawing.Point(143, 19)
        Me.udAño.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.udAño.Name = "udAño"
        Me.udAño.Size = New System.Drawing.Size(57, 21)
        Me.udAño.TabIndex = 302
        Me.udAño.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tpTabla
        '
        Me.tpTabla.Controls.Add(Me.Tabla)
        Me.tpTabla.Location = New System.Drawing.Point(4, 22)
        Me.tpTabla.Name = "tpTabla"
        Me.tpTabla.Padding = New System.Windows.Forms.Padding(3)
        Me.tpTabla.Size = New System.Drawing.Size(1008, 417)
        Me.tpTabla.TabIndex = 0
        Me.tpTabla.Text = "Tabla Resultado"
        Me.tpTabla.UseVisualStyleBackColor = True
        '
        'Tabla
        '
        Me.Tabla.AllowUserToAddRows = False
        Me.Tabla.AllowUserToDeleteRows = False
        Me.Tabla.AllowUserToResizeRows = False
        Me.Tabla.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.Tabla.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNMes, Me.cMes, Me.cBaseImp, Me.cImporteIva, Me.cImporteRecargo, Me.cImporteRetencion, Me.cTotal, Me.cCobrado, Me.cPendiente})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Location = New System.Drawing.Point(3, 3)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Tabla.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Tabla.Size = New System.Drawing.Size(1002, 411)
        Me.Tabla.TabIndex = 171
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnImprimir})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1016, 25)
        Me.ToolStrip1.TabIndex = 173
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
        'cbSerie
        '
        Me.cbSerie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSerie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSerie.Location = New System.Drawing.Point(488, 19)
        Me.cbSerie.Name = "cbSerie"
        Me.cbSerie.Size = New System.Drawing.Size(45, 21)
        Me.cbSerie.TabIndex = 301
        Me.cbSerie.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.cbTipoGrafica)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1002, 30)
        Me.Panel1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(30, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 13)
        Me.Label2.TabIndex = 304
        Me.Label2.Text = "Tipo de Gráfica:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbTipoGrafica
        '
        Me.cbTipoGrafica.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoGrafica.FormattingEnabled = True
        Me.cbTipoGrafica.Items.AddRange(New Object() {"Base Imponible", "Pagado y Pendiente (Con Impuestos)"})
        Me.cbTipoGrafica.Location = New System.Drawing.Point(135, 4)
        Me.cbTipoGrafica.Name = "cbTipoGrafica"
        Me.cbTipoGrafica.Size = New System.Drawing.Size(298, 21)
        Me.cbTipoGrafica.TabIndex = 0
        '
        'tpGrafica
        '
        Me.tpGrafica.Controls.Add(Me.PanelGrafica)
        Me.tpGrafica.Controls.Add(Me.Panel1)
        Me.tpGrafica.Location = New System.Drawing.Point(4, 22)
        Me.tpGrafica.Name = "tpGrafica"
        Me.tpGrafica.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGrafica.Size = New System.Drawing.Size(1008, 417)
        Me.tpGrafica.TabIndex = 1
        Me.tpGrafica.Text = "Grafica Resultado"
        Me.tpGrafica.UseVisualStyleBackColor = True
        '
        'rbCobrado
        '
        Me.rbCobrado.AutoSize = True
        Me.rbCobrado.Checked = True
        Me.rbCobrado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCobrado.Location = New System.Drawing.Point(9, 5)
        Me.rbCobrado.Name = "rbCobrado"
        Me.rbCobrado.Size = New System.Drawing.Size(192, 17)
        Me.rbCobrado.TabIndex = 0
        Me.rbCobrado.TabStop = True
        Me.rbCobrado.Text = "Ver Cobradas/Parte Cobrada"
        Me.rbCobrado.UseVisualStyleBackColor = True
        '
        'btnFiltrar
        '
        Me.btnFiltrar.BackColor = System.Drawing.Color.White
        Me.btnFiltrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Image = CType(resources.GetObject("btnFiltrar.Image"), System.Drawing.Image)
        Me.btnFiltrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrar.Location = New System.Drawing.Point(764, 69)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(87, 25)
        Me.btnFiltrar.TabIndex = 152
        Me.btnFiltrar.TabStop = False
        Me.btnFiltrar.Text = "Filtrar"
        Me.btnFiltrar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFiltrar.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpTabla)
        Me.TabControl1.Controls.Add(Me.tpGrafica)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 129)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1016, 443)
        Me.TabControl1.TabIndex = 176
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº Mes"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Mes"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn4.HeaderText = "Imp. Iva"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn9.HeaderText = "Pendiente"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn5.HeaderText = "Imp. Rec. Eq."
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn3.HeaderText = "Base Imp."
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn8.HeaderText = "Cobrado"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn6.HeaderText = "Imp. Reten."
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'rbPendiente
        '
        Me.rbPendiente.AutoSize = True
        Me.rbPendiente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPendiente.Location = New System.Drawing.Point(262, 5)
        Me.rbPendiente.Name = "rbPendiente"
        Me.rbPendiente.Size = New System.Drawing.Size(111, 17)
        Me.rbPendiente.TabIndex = 1
        Me.rbPendiente.Text = "Ver Pendientes"
        Me.rbPendiente.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn7.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'lbTotalRecargo
        '
        Me.lbTotalRecargo.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalRecargo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalRecargo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalRecargo.Location = New System.Drawing.Point(347, 18)
        Me.lbTotalRecargo.Name = "lbTotalRecargo"
        Me.lbTotalRecargo.Size = New System.Drawing.Size(80, 21)
        Me.lbTotalRecargo.TabIndex = 165
        Me.lbTotalRecargo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(435, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 13)
        Me.Label10.TabIndex = 168
        Me.Label10.Text = "Reten.:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalRetencion
        '
        Me.lbTotalRetencion.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalRetencion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalRetencion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalRetencion.Location = New System.Drawing.Point(487, 18)
        Me.lbTotalRetencion.Name = "lbTotalRetencion"
        Me.lbTotalRetencion.Size = New System.Drawing.Size(80, 21)
        Me.lbTotalRetencion.TabIndex = 167
        Me.lbTotalRetencion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(307, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 13)
        Me.Label7.TabIndex = 166
        Me.Label7.Text = "Rec.:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rbPendiente)
        Me.Panel2.Controls.Add(Me.rbCobrado)
        Me.Panel2.Location = New System.Drawing.Point(143, 68)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(417, 25)
        Me.Panel2.TabIndex = 172
        Me.Panel2.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(173, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 13)
        Me.Label8.TabIndex = 164
        Me.Label8.Text = "IVA:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalIva
        '
        Me.lbTotalIva.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalIva.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalIva.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalIva.Location = New System.Drawing.Point(209, 18)
        Me.lbTotalIva.Name = "lbTotalIva"
        Me.lbTotalIva.Size = New System.Drawing.Size(90, 21)
        Me.lbTotalIva.TabIndex = 163
        Me.lbTotalIva.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 162
        Me.Label5.Text = "Base Imp.:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalBase
        '
        Me.lbTotalBase.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalBase.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalBase.Location = New System.Drawing.Point(77, 17)
        Me.lbTotalBase.Name = "lbTotalBase"
        Me.lbTotalBase.Size = New System.Drawing.Size(90, 21)
        Me.lbTotalBase.TabIndex = 161
        Me.lbTotalBase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(577, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 13)
        Me.Label6.TabIndex = 160
        Me.Label6.Text = "Total:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalFactura
        '
        Me.lbTotalFactura.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalFactura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalFactura.Location = New System.Drawing.Point(620, 18)
        Me.lbTotalFactura.Name = "lbTotalFactura"
        Me.lbTotalFactura.Size = New System.Drawing.Size(90, 21)
        Me.lbTotalFactura.TabIndex = 159
        Me.lbTotalFactura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lbTotalRecargo)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.lbTotalRetencion)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.lbTotalIva)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.lbTotalBase)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.lbTotalFactura)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.lbTotalCobFactura)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.lbTotalPteFactura)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Location = New System.Drawing.Point(0, 572)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1016, 48)
        Me.GroupBox2.TabIndex = 175
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Totales"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(728, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 158
        Me.Label3.Text = "Pagado:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalCobFactura
        '
        Me.lbTotalCobFactura.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalCobFactura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalCobFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalCobFactura.Location = New System.Drawing.Point(785, 18)
        Me.lbTotalCobFactura.Name = "lbTotalCobFactura"
        Me.lbTotalCobFactura.Size = New System.Drawing.Size(90, 21)
        Me.lbTotalCobFactura.TabIndex = 157
        Me.lbTotalCobFactura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(884, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 156
        Me.Label1.Text = "Pend.:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalPteFactura
        '
        Me.lbTotalPteFactura.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalPteFactura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalPteFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalPteFactura.Location = New System.Drawing.Point(931, 18)
        Me.lbTotalPteFactura.Name = "lbTotalPteFactura"
        Me.lbTotalPteFactura.Size = New System.Drawing.Size(80, 21)
        Me.lbTotalPteFactura.TabIndex = 155
        Me.lbTotalPteFactura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarProveedor
        '
        Me.btnBuscarProveedor.BackColor = System.Drawing.Color.White
        Me.btnBuscarProveedor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarProveedor.Image = CType(resources.GetObject("btnBuscarProveedor.Image"), System.Drawing.Image)
        Me.btnBuscarProveedor.Location = New System.Drawing.Point(860, 44)
        Me.btnBuscarProveedor.Name = "btnBuscarProveedor"
        Me.btnBuscarProveedor.Size = New System.Drawing.Size(31, 21)
        Me.btnBuscarProveedor.TabIndex = 157
        Me.btnBuscarProveedor.UseVisualStyleBackColor = False
        Me.btnBuscarProveedor.Visible = False
        '
        'chCobradas
        '
        Me.chCobradas.AutoSize = True
        Me.chCobradas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCobradas.Location = New System.Drawing.Point(10, 73)
        Me.chCobradas.Name = "chCobradas"
        Me.chCobradas.Size = New System.Drawing.Size(74, 17)
        Me.chCobradas.TabIndex = 173
        Me.chCobradas.Text = "Facturas"
        '
        'ckSerie
        '
        Me.ckSerie.AutoSize = True
        Me.ckSerie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckSerie.Location = New System.Drawing.Point(426, 21)
        Me.ckSerie.Name = "ckSerie"
        Me.ckSerie.Size = New System.Drawing.Size(56, 17)
        Me.ckSerie.TabIndex = 159
        Me.ckSerie.Text = "Serie"
        '
        'txtProveedor
        '
        Me.txtProveedor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProveedor.Location = New System.Drawing.Point(142, 44)
        Me.txtProveedor.MaxLength = 150
        Me.txtProveedor.Name = "txtProveedor"
        Me.txtProveedor.Size = New System.Drawing.Size(710, 21)
        Me.txtProveedor.TabIndex = 153
        Me.txtProveedor.Visible = False
        '
        'chProveedor
        '
        Me.chProveedor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chProveedor.Location = New System.Drawing.Point(10, 48)
        Me.chProveedor.Name = "chProveedor"
        Me.chProveedor.Size = New System.Drawing.Size(101, 15)
        Me.chProveedor.TabIndex = 152
        Me.chProveedor.Text = "Proveedor"
        '
        'frFiltro
        '
        Me.frFiltro.Controls.Add(Me.Label23)
        Me.frFiltro.Controls.Add(Me.udAño)
        Me.frFiltro.Controls.Add(Me.cbSerie)
        Me.frFiltro.Controls.Add(Me.btnFiltrar)
        Me.frFiltro.Controls.Add(Me.chCobradas)
        Me.frFiltro.Controls.Add(Me.Panel2)
        Me.frFiltro.Controls.Add(Me.btnBuscarProveedor)
        Me.frFiltro.Controls.Add(Me.ckSerie)
        Me.frFiltro.Controls.Add(Me.txtProveedor)
        Me.frFiltro.Controls.Add(Me.chProveedor)
        Me.frFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.frFiltro.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.frFiltro.Location = New System.Drawing.Point(0, 25)
        Me.frFiltro.Name = "frFiltro"
        Me.frFiltro.Size = New System.Drawing.Size(1016, 104)
        Me.frFiltro.TabIndex = 174
        Me.frFiltro.TabStop = False
        Me.frFiltro.Text = "Filtro"
        '
        'cNMes
        '
        Me.cNMes.HeaderText = "Nº Mes"
        Me.cNMes.Name = "cNMes"
        Me.cNMes.ReadOnly = True
        Me.cNMes.Visible = False
        '
        'cMes
        '
        Me.cMes.FillWeight = 60.0!
        Me.cMes.HeaderText = "Mes"
        Me.cMes.Name = "cMes"
        Me.cMes.ReadOnly = True
        Me.cMes.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cBaseImp
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cBaseImp.DefaultCellStyle = DataGridViewCellStyle8
        Me.cBaseImp.HeaderText = "Base Imp."
        Me.cBaseImp.Name = "cBaseImp"
        Me.cBaseImp.ReadOnly = True
        Me.cBaseImp.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cImporteIva
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImporteIva.DefaultCellStyle = DataGridViewCellStyle9
        Me.cImporteIva.HeaderText = "Imp. Iva"
        Me.cImporteIva.Name = "cImporteIva"
        Me.cImporteIva.ReadOnly = True
        Me.cImporteIva.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cImporteRecargo
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImporteRecargo.DefaultCellStyle = DataGridViewCellStyle10
        Me.cImporteRecargo.HeaderText = "Imp. Rec. Eq."
        Me.cImporteRecargo.Name = "cImporteRecargo"
        Me.cImporteRecargo.ReadOnly = True
        Me.cImporteRecargo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cImporteRetencion
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImporteRetencion.DefaultCellStyle = DataGridViewCellStyle11
        Me.cImporteRetencion.HeaderText = "Imp. Reten."
        Me.cImporteRetencion.Name = "cImporteRetencion"
        Me.cImporteRetencion.ReadOnly = True
        Me.cImporteRetencion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cTotal
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cTotal.DefaultCellStyle = DataGridViewCellStyle12
        Me.cTotal.HeaderText = "Total"
        Me.cTotal.Name = "cTotal"
        Me.cTotal.ReadOnly = True
        Me.cTotal.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cCobrado
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCobrado.DefaultCellStyle = DataGridViewCellStyle13
        Me.cCobrado.HeaderText = "Pagado"
        Me.cCobrado.Name = "cCobrado"
        Me.cCobrado.ReadOnly = True
        Me.cCobrado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cPendiente
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPendiente.DefaultCellStyle = DataGridViewCellStyle14
        Me.cPendiente.HeaderText = "Pendiente"
        Me.cPendiente.Name = "cPendiente"
        Me.cPendiente.ReadOnly = True
        Me.cPendiente.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'PanelGrafica
        '
        Me.PanelGrafica.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelGrafica.Location = New System.Drawing.Point(3, 33)
        Me.PanelGrafica.Name = "PanelGrafica"
        Me.PanelGrafica.Size = New System.Drawing.Size(1002, 381)
        Me.PanelGrafica.TabIndex = 2
        '
        'frmFacturacionRecibidaAnual
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 620)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.frFiltro)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frmFacturacionRecibidaAnual"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Listado de Facturacion Recibida Anual"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.udAño, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpTabla.ResumeLayout(False)
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.tpGrafica.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.frFiltro.ResumeLayout(False)
        Me.frFiltro.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents udAño As System.Windows.Forms.NumericUpDown
    Friend WithEvents tpTabla As System.Windows.Forms.TabPage
    Friend WithEvents Tabla As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents cbSerie As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbTipoGrafica As System.Windows.Forms.ComboBox
    Friend WithEvents tpGrafica As System.Windows.Forms.TabPage
    Friend WithEvents rbCobrado As System.Windows.Forms.RadioButton
    Friend WithEvents btnFiltrar As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rbPendiente As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbTotalRecargo As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbTotalRetencion As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbTotalIva As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbTotalBase As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbTotalFactura As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbTotalCobFactura As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbTotalPteFactura As System.Windows.Forms.Label
    Friend WithEvents btnBuscarProveedor As System.Windows.Forms.Button
    Friend WithEvents chCobradas As System.Windows.Forms.CheckBox
    Friend WithEvents ckSerie As System.Windows.Forms.CheckBox
    Friend WithEvents txtProveedor As System.Windows.Forms.TextBox
    Friend WithEvents chProveedor As System.Windows.Forms.CheckBox
    Friend WithEvents frFiltro As System.Windows.Forms.GroupBox
    Friend WithEvents cNMes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cBaseImp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteIva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteRecargo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteRetencion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCobrado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPendiente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelGrafica As System.Windows.Forms.Panel
End Class
