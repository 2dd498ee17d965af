<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListadoStockMP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListadoStockMP))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Barra = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton
        Me.TablaMaterias = New System.Windows.Forms.DataGridView
        Me.cNMatPrima = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cMedidaMatPrima = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNombreMatPrima = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cColorMatPrima = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cStockMatPrima = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cStockMinMatPrima = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ckMateriasPrimasSinStock = New System.Windows.Forms.CheckBox
        Me.btnFiltrarM = New System.Windows.Forms.Button
        Me.btnBuscarM = New System.Windows.Forms.Button
        Me.lbYM = New System.Windows.Forms.Label
        Me.StockMaxM = New System.Windows.Forms.NumericUpDown
        Me.StockMinM = New System.Windows.Forms.NumericUpDown
        Me.lbEntreM = New System.Windows.Forms.Label
        Me.chStockM = New System.Windows.Forms.CheckBox
        Me.txtNombreM = New System.Windows.Forms.TextBox
        Me.chNombreM = New System.Windows.Forms.CheckBox
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Barra.SuspendLayout()
        CType(Me.TablaMaterias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.StockMaxM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StockMinM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Barra
        '
        Me.Barra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnImprimir})
        Me.Barra.Location = New System.Drawing.Point(0, 0)
        Me.Barra.Name = "Barra"
        Me.Barra.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.Barra.Size = New System.Drawing.Size(942, 38)
        Me.Barra.TabIndex = 5
        Me.Barra.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(43, 35)
        Me.btnCerrar.Text = "Cerrar"
        Me.btnCerrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 38)
        '
        'btnImprimir
        '
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(57, 35)
        Me.btnImprimir.Text = "Imprimir"
        Me.btnImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnImprimir.ToolTipText = "Imprimir (F3)"
        '
        'TablaMaterias
        '
        Me.TablaMaterias.AllowUserToAddRows = False
        Me.TablaMaterias.AllowUserToDeleteRows = False
        Me.TablaMaterias.AllowUserToResizeRows = False
        Me.TablaMaterias.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.TablaMaterias.ColumnHeadersHeight = 31
        Me.TablaMaterias.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.TablaMaterias.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNMatPrima, Me.cMedidaMatPrima, Me.cNombreMatPrima, Me.cColorMatPrima, Me.cStockMatPrima, Me.cStockMinMatPrima})
        Me.TablaMaterias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaMaterias.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.TablaMaterias.Location = New System.Drawing.Point(0, 140)
        Me.TablaMaterias.Name = "TablaMaterias"
        Me.TablaMaterias.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.TablaMaterias.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TablaMaterias.Size = New System.Drawing.Size(942, 542)
        Me.TablaMaterias.TabIndex = 166
        '
        'cNMatPrima
        '
        Me.cNMatPrima.FillWeight = 60.0!
        Me.cNMatPrima.HeaderText = ">"
        Me.cNMatPrima.Name = "cNMatPrima"
        Me.cNMatPrima.ReadOnly = True
        Me.cNMatPrima.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.cNMatPrima.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNMatPrima.Width = 60
        '
        'cMedidaMatPrima
        '
        Me.cMedidaMatPrima.FillWeight = 60.0!
        Me.cMedidaMatPrima.HeaderText = "Ud."
        Me.cMedidaMatPrima.Name = "cMedidaMatPrima"
        Me.cMedidaMatPrima.ReadOnly = True
        Me.cMedidaMatPrima.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cMedidaMatPrima.Width = 35
        '
        'cNombreMatPrima
        '
        Me.cNombreMatPrima.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cNombreMatPrima.FillWeight = 60.0!
        Me.cNombreMatPrima.HeaderText = "Materia Prima"
        Me.cNombreMatPrima.Name = "cNombreMatPrima"
        Me.cNombreMatPrima.ReadOnly = True
        Me.cNombreMatPrima.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cColorMatPrima
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.cColorMatPrima.DefaultCellStyle = DataGridViewCellStyle7
        Me.cColorMatPrima.FillWeight = 60.0!
        Me.cColorMatPrima.HeaderText = "Color"
        Me.cColorMatPrima.Name = "cColorMatPrima"
        Me.cColorMatPrima.ReadOnly = True
        Me.cColorMatPrima.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cColorMatPrima.Visible = False
        Me.cColorMatPrima.Width = 110
        '
        'cStockMatPrima
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cStockMatPrima.DefaultCellStyle = DataGridViewCellStyle8
        Me.cStockMatPrima.FillWeight = 60.0!
        Me.cStockMatPrima.HeaderText = "Stock Act."
        Me.cStockMatPrima.Name = "cStockMatPrima"
        Me.cStockMatPrima.ReadOnly = True
        Me.cStockMatPrima.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cStockMatPrima.Width = 75
        '
        'cStockMinMatPrima
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cStockMinMatPrima.DefaultCellStyle = DataGridViewCellStyle9
        Me.cStockMinMatPrima.FillWeight = 60.0!
        Me.cStockMinMatPrima.HeaderText = "Stock Min."
        Me.cStockMinMatPrima.Name = "cStockMinMatPrima"
        Me.cStockMinMatPrima.ReadOnly = True
        Me.cStockMinMatPrima.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cStockMinMatPrima.Width = 75
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ckMateriasPrimasSinStock)
        Me.GroupBox2.Controls.Add(Me.btnFiltrarM)
        Me.GroupBox2.Controls.Add(Me.btnBuscarM)
        Me.GroupBox2.Controls.Add(Me.lbYM)
        Me.GroupBox2.Controls.Add(Me.StockMaxM)
        Me.GroupBox2.Controls.Add(Me.StockMinM)
        Me.GroupBox2.Controls.Add(Me.lbEntreM)
        Me.GroupBox2.Controls.Add(Me.chStockM)
        Me.GroupBox2.Controls.Add(Me.txtNombreM)
        Me.GroupBox2.Controls.Add(Me.chNombreM)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 38)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(942, 102)
        Me.GroupBox2.TabIndex = 165
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filtrar"
        '
        'ckMateriasPrimasSinStock
        '
        Me.ckMateriasPrimasSinStock.AutoSize = True
        Me.ckMateriasPrimasSinStock.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckMateriasPrimasSinStock.Location = New System.Drawing.Point(423, 60)
        Me.ckMateriasPrimasSinStock.Name = "ckMateriasPrimasSinStock"
        Me.ckMateriasPrimasSinStock.Size = New System.Drawing.Size(180, 17)
        Me.ckMateriasPrimasSinStock.TabIndex = 176
        Me.ckMateriasPrimasSinStock.Text = "Mostrar Articulos Sin Stock"
        '
        'btnFiltrarM
        '
        Me.btnFiltrarM.BackColor = System.Drawing.Color.White
        Me.btnFiltrarM.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrarM.Image = CType(resources.GetObject("btnFiltrarM.Image"), System.Drawing.Image)
        Me.btnFiltrarM.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrarM.Location = New System.Drawing.Point(786, 49)
        Me.btnFiltrarM.Name = "btnFiltrarM"
        Me.btnFiltrarM.Size = New System.Drawing.Size(75, 27)
        Me.btnFiltrarM.TabIndex = 175
        Me.btnFiltrarM.TabStop = False
        Me.btnFiltrarM.Text = "Filtrar"
        Me.btnFiltrarM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFiltrarM.UseVisualStyleBackColor = False
        '
        'btnBuscarM
        '
        Me.btnBuscarM.BackColor = System.Drawing.Color.White
        Me.btnBuscarM.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarM.Image = CType(resources.GetObject("btnBuscarM.Image"), System.Drawing.Image)
        Me.btnBuscarM.Location = New System.Drawing.Point(834, 19)
        Me.btnBuscarM.Name = "btnBuscarM"
        Me.btnBuscarM.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarM.TabIndex = 174
        Me.btnBuscarM.UseVisualStyleBackColor = False
        Me.btnBuscarM.Visible = False
        '
        'lbYM
        '
        Me.lbYM.AutoSize = True
        Me.lbYM.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbYM.Location = New System.Drawing.Point(278, 63)
        Me.lbYM.Name = "lbYM"
        Me.lbYM.Size = New System.Drawing.Size(14, 13)
        Me.lbYM.TabIndex = 173
        Me.lbYM.Text = "y"
        Me.lbYM.Visible = False
        '
        'StockMaxM
        '
        Me.StockMaxM.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StockMaxM.Location = New System.Drawing.Point(298, 59)
        Me.StockMaxM.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.StockMaxM.Name = "StockMaxM"
        Me.StockMaxM.Size = New System.Drawing.Size(65, 21)
        Me.StockMaxM.TabIndex = 4
        Me.StockMaxM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.StockMaxM.Value = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.StockMaxM.Visible = False
        '
        'StockMinM
        '
        Me.StockMinM.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StockMinM.Location = New System.Drawing.Point(207, 59)
        Me.StockMinM.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.StockMinM.Name = "StockMinM"
        Me.StockMinM.Size = New System.Drawing.Size(65, 21)
        Me.StockMinM.TabIndex = 3
        Me.StockMinM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.StockMinM.Visible = False
        '
        'lbEntreM
        '
        Me.lbEntreM.AutoSize = True
        Me.lbEntreM.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEntreM.Location = New System.Drawing.Point(164, 61)
        Me.lbEntreM.Name = "lbEntreM"
        Me.lbEntreM.Size = New System.Drawing.Size(37, 13)
        Me.lbEntreM.TabIndex = 170
        Me.lbEntreM.Text = "Entre"
        Me.lbEntreM.Visible = False
        '
        'chStockM
        '
        Me.chStockM.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chStockM.Location = New System.Drawing.Point(19, 61)
        Me.chStockM.Name = "chStockM"
        Me.chStockM.Size = New System.Drawing.Size(98, 15)
        Me.chStockM.TabIndex = 2
        Me.chStockM.Text = "Stock actual"
        '
        'txtNombreM
        '
        Me.txtNombreM.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombreM.Location = New System.Drawing.Point(219, 19)
        Me.txtNombreM.MaxLength = 150
        Me.txtNombreM.Name = "txtNombreM"
        Me.txtNombreM.Size = New System.Drawing.Size(609, 21)
        Me.txtNombreM.TabIndex = 1
        Me.txtNombreM.Visible = False
        '
        'chNombreM
        '
        Me.chNombreM.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chNombreM.Location = New System.Drawing.Point(19, 22)
        Me.chNombreM.Name = "chNombreM"
        Me.chNombreM.Size = New System.Drawing.Size(194, 19)
        Me.chNombreM.TabIndex = 0
        Me.chNombreM.Text = "Nombre de la materia prima"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = ">"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 60
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Ud."
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 35
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Materia Prima"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn4.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 110
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn5.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Stock Act."
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 75
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn6.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Stock Min."
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 75
        '
        'frmListadoStockMP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(942, 682)
        Me.ControlBox = False
        Me.Controls.Add(Me.TablaMaterias)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Barra)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmListadoStockMP"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Listado de Stock de Materias Primas"
        Me.Barra.ResumeLayout(False)
        Me.Barra.PerformLayout()
        CType(Me.TablaMaterias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.StockMaxM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StockMinM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Barra As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TablaMaterias As System.Windows.Forms.DataGridView
    Friend WithEvents cNMatPrima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMedidaMatPrima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombreMatPrima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColorMatPrima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStockMatPrima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStockMinMatPrima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ckMateriasPrimasSinStock As System.Windows.Forms.CheckBox
    Friend WithEvents btnFiltrarM As System.Windows.Forms.Button
    Friend WithEvents btnBuscarM As System.Windows.Forms.Button
    Friend WithEvents lbYM As System.Windows.Forms.Label
    Friend WithEvents StockMaxM As System.Windows.Forms.NumericUpDown
    Friend WithEvents StockMinM As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbEntreM As System.Windows.Forms.Label
    Friend WithEvents chStockM As System.Windows.Forms.CheckBox
    Friend WithEvents txtNombreM As System.Windows.Forms.TextBox
    Friend WithEvents chNombreM As System.Windows.Forms.CheckBox
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
