<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListadoPersonalizado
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
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListadoPersonalizado))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnGenerarLista = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton()
        Me.dg = New System.Windows.Forms.DataGridView()
        Me.PanelMuestra = New System.Windows.Forms.FlowLayoutPanel()
        Me.chMuestra = New System.Windows.Forms.CheckBox()
        Me.lbLabelMuestra = New System.Windows.Forms.Label()
        Me.dpMuestra = New System.Windows.Forms.DateTimePicker()
        Me.btnMuestra = New System.Windows.Forms.Button()
        Me.txtCodigoMuestra = New System.Windows.Forms.TextBox()
        Me.lbNombreMuestra = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtSimpleMuestra = New System.Windows.Forms.TextBox()
        Me.flpFiltros = New System.Windows.Forms.FlowLayoutPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbEspera = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnExportarExcel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMuestra.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnGenerarLista, Me.ToolStripSeparator2, Me.btnImprimir, Me.ToolStripSeparator3, Me.btnExportarExcel})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1154, 36)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(42, 33)
        Me.btnCerrar.Text = "Cerrar"
        Me.btnCerrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 36)
        '
        'btnGenerarLista
        '
        Me.btnGenerarLista.Image = CType(resources.GetObject("btnGenerarLista.Image"), System.Drawing.Image)
        Me.btnGenerarLista.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGenerarLista.Name = "btnGenerarLista"
        Me.btnGenerarLista.Size = New System.Drawing.Size(75, 33)
        Me.btnGenerarLista.Text = "Generar Lista"
        Me.btnGenerarLista.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 36)
        '
        'btnImprimir
        '
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(49, 33)
        Me.btnImprimir.Text = "Imprimir"
        Me.btnImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnImprimir.ToolTipText = "Imprimir la Tabla Actual"
        '
        'dg
        '
        Me.dg.AllowUserToAddRows = False
        Me.dg.AllowUserToDeleteRows = False
        Me.dg.AllowUserToResizeRows = False
        Me.dg.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dg.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg.Location = New System.Drawing.Point(3, 17)
        Me.dg.Name = "dg"
        Me.dg.ReadOnly = True
        Me.dg.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dg.Size = New System.Drawing.Size(1148, 525)
        Me.dg.TabIndex = 166
        '
        'PanelMuestra
        '
        Me.PanelMuestra.Controls.Add(Me.chMuestra)
        Me.PanelMuestra.Controls.Add(Me.lbLabelMuestra)
        Me.PanelMuestra.Controls.Add(Me.dpMuestra)
        Me.PanelMuestra.Location = New System.Drawing.Point(35, 9)
        Me.PanelMuestra.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelMuestra.Name = "PanelMuestra"
        Me.PanelMuestra.Size = New System.Drawing.Size(800, 30)
        Me.PanelMuestra.TabIndex = 10
        '
        'chMuestra
        '
        Me.chMuestra.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chMuestra.Location = New System.Drawing.Point(10, 3)
        Me.chMuestra.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.chMuestra.Name = "chMuestra"
        Me.chMuestra.Size = New System.Drawing.Size(175, 20)
        Me.chMuestra.TabIndex = 0
        Me.chMuestra.Text = "CheckBox1mnb"
        Me.chMuestra.UseVisualStyleBackColor = True
        '
        'lbLabelMuestra
        '
        Me.lbLabelMuestra.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbLabelMuestra.AutoSize = True
        Me.lbLabelMuestra.Location = New System.Drawing.Point(191, 7)
        Me.lbLabelMuestra.Name = "lbLabelMuestra"
        Me.lbLabelMuestra.Size = New System.Drawing.Size(48, 13)
        Me.lbLabelMuestra.TabIndex = 1
        Me.lbLabelMuestra.Text = "Desde:"
        '
        'dpMuestra
        '
        Me.dpMuestra.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.dpMuestra.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpMuestra.Location = New System.Drawing.Point(245, 3)
        Me.dpMuestra.Name = "dpMuestra"
        Me.dpMuestra.Size = New System.Drawing.Size(99, 21)
        Me.dpMuestra.TabIndex = 5
        '
        'btnMuestra
        '
        Me.btnMuestra.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnMuestra.Image = CType(resources.GetObject("btnMuestra.Image"), System.Drawing.Image)
        Me.btnMuestra.Location = New System.Drawing.Point(349, 39)
        Me.btnMuestra.Margin = New System.Windows.Forms.Padding(2)
        Me.btnMuestra.Name = "btnMuestra"
        Me.btnMuestra.Size = New System.Drawing.Size(31, 27)
        Me.btnMuestra.TabIndex = 3
        Me.btnMuestra.UseVisualStyleBackColor = True
        '
        'txtCodigoMuestra
        '
        Me.txtCodigoMuestra.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtCodigoMuestra.Location = New System.Drawing.Point(226, 43)
        Me.txtCodigoMuestra.Name = "txtCodigoMuestra"
        Me.txtCodigoMuestra.Size = New System.Drawing.Size(116, 21)
        Me.txtCodigoMuestra.TabIndex = 4
        '
        'lbNombreMuestra
        '
        Me.lbNombreMuestra.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbNombreMuestra.BackColor = System.Drawing.Color.LightYellow
        Me.lbNombreMuestra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNombreMuestra.Location = New System.Drawing.Point(385, 41)
        Me.lbNombreMuestra.Name = "lbNombreMuestra"
        Me.lbNombreMuestra.Size = New System.Drawing.Size(437, 23)
        Me.lbNombreMuestra.TabIndex = 103
        Me.lbNombreMuestra.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtSimpleMuestra)
        Me.Panel2.Controls.Add(Me.PanelMuestra)
        Me.Panel2.Controls.Add(Me.txtCodigoMuestra)
        Me.Panel2.Controls.Add(Me.btnMuestra)
        Me.Panel2.Controls.Add(Me.lbNombreMuestra)
        Me.Panel2.Location = New System.Drawing.Point(58, 413)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(951, 100)
        Me.Panel2.TabIndex = 167
        Me.Panel2.Visible = False
        '
        'txtSimpleMuestra
        '
        Me.txtSimpleMuestra.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtSimpleMuestra.Location = New System.Drawing.Point(226, 71)
        Me.txtSimpleMuestra.Name = "txtSimpleMuestra"
        Me.txtSimpleMuestra.Size = New System.Drawing.Size(560, 21)
        Me.txtSimpleMuestra.TabIndex = 104
        '
        'flpFiltros
        '
        Me.flpFiltros.AutoSize = True
        Me.flpFiltros.Dock = System.Windows.Forms.DockStyle.Top
        Me.flpFiltros.Location = New System.Drawing.Point(0, 36)
        Me.flpFiltros.MinimumSize = New System.Drawing.Size(0, 32)
        Me.flpFiltros.Name = "flpFiltros"
        Me.flpFiltros.Size = New System.Drawing.Size(1154, 32)
        Me.flpFiltros.TabIndex = 10
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbEspera)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.dg)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 68)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1154, 545)
        Me.GroupBox1.TabIndex = 168
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Listado"
        '
        'lbEspera
        '
        Me.lbEspera.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbEspera.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbEspera.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEspera.Location = New System.Drawing.Point(440, 226)
        Me.lbEspera.Name = "lbEspera"
        Me.lbEspera.Size = New System.Drawing.Size(275, 92)
        Me.lbEspera.TabIndex = 170
        Me.lbEspera.Text = "Generando Tabla Espere..."
        Me.lbEspera.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbEspera.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = ">"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 330
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn4.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn5.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.NullValue = "0"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn6.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn7.HeaderText = "Importe"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 36)
        '
        'btnExportarExcel
        '
        Me.btnExportarExcel.Image = CType(resources.GetObject("btnExportarExcel.Image"), System.Drawing.Image)
        Me.btnExportarExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExportarExcel.Name = "btnExportarExcel"
        Me.btnExportarExcel.Size = New System.Drawing.Size(81, 33)
        Me.btnExportarExcel.Text = "Exportar Excel"
        Me.btnExportarExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnExportarExcel.ToolTipText = "Exportar a Excel la Tabla Actual"
        '
        'frmListadoPersonalizado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1154, 613)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.flpFiltros)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "frmListadoPersonalizado"
        Me.ShowInTaskbar = False
        Me.Text = "Listado"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMuestra.ResumeLayout(False)
        Me.PanelMuestra.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dg As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelMuestra As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents chMuestra As System.Windows.Forms.CheckBox
    Friend WithEvents lbLabelMuestra As System.Windows.Forms.Label
    Friend WithEvents btnMuestra As System.Windows.Forms.Button
    Friend WithEvents txtCodigoMuestra As System.Windows.Forms.TextBox
    Friend WithEvents dpMuestra As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbNombreMuestra As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents flpFiltros As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnGenerarLista As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtSimpleMuestra As System.Windows.Forms.TextBox
    Friend WithEvents lbEspera As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnExportarExcel As System.Windows.Forms.ToolStripButton
End Class
