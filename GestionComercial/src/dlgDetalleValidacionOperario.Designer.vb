<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgDetalleValidacionOperario
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgDetalleValidacionOperario))
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.dgProcesos = New System.Windows.Forms.DataGridView()
        Me.cFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cOrden = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTalla = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cIDLinea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cProceso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNProceso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbOperario = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.dgTareas = New System.Windows.Forms.DataGridView()
        Me.cFechaEntradaTarea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNTarea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgProcesos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgTareas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.Transparent
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.ForeColor = System.Drawing.Color.Black
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(999, 5)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(129, 46)
        Me.btnCancelar.TabIndex = 6
        Me.btnCancelar.Text = "Cerrar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'dgProcesos
        '
        Me.dgProcesos.AllowUserToAddRows = False
        Me.dgProcesos.AllowUserToDeleteRows = False
        Me.dgProcesos.AllowUserToResizeColumns = False
        Me.dgProcesos.AllowUserToResizeRows = False
        Me.dgProcesos.BackgroundColor = System.Drawing.Color.White
        Me.dgProcesos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgProcesos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cFecha, Me.cOrden, Me.cArticulo, Me.cColor, Me.cTalla, Me.cIDLinea, Me.cProceso, Me.cNProceso})
        Me.dgProcesos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgProcesos.Location = New System.Drawing.Point(3, 3)
        Me.dgProcesos.MultiSelect = False
        Me.dgProcesos.Name = "dgProcesos"
        Me.dgProcesos.ReadOnly = True
        Me.dgProcesos.RowHeadersVisible = False
        Me.dgProcesos.RowHeadersWidth = 43
        Me.dgProcesos.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgProcesos.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgProcesos.RowTemplate.Height = 30
        Me.dgProcesos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgProcesos.Size = New System.Drawing.Size(1117, 418)
        Me.dgProcesos.TabIndex = 151
        '
        'cFecha
        '
        Me.cFecha.DataPropertyName = "FechaEntrada"
        DataGridViewCellStyle38.Format = "dd/MM/yyyy HH:mm"
        Me.cFecha.DefaultCellStyle = DataGridViewCellStyle38
        Me.cFecha.HeaderText = "Fecha Entrada"
        Me.cFecha.Name = "cFecha"
        Me.cFecha.ReadOnly = True
        Me.cFecha.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cFecha.Width = 132
        '
        'cOrden
        '
        Me.cOrden.DataPropertyName = "NOrden"
        Me.cOrden.HeaderText = "Nº Orden"
        Me.cOrden.Name = "cOrden"
        Me.cOrden.ReadOnly = True
        Me.cOrden.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cOrden.Width = 85
        '
        'cArticulo
        '
        Me.cArticulo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cArticulo.DataPropertyName = "Articulo"
        Me.cArticulo.HeaderText = "Artículo"
        Me.cArticulo.Name = "cArticulo"
        Me.cArticulo.ReadOnly = True
        Me.cArticulo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cColor
        '
        Me.cColor.DataPropertyName = "Color"
        Me.cColor.HeaderText = "Color"
        Me.cColor.Name = "cColor"
        Me.cColor.ReadOnly = True
        Me.cColor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cColor.Width = 120
        '
        'cTalla
        '
        Me.cTalla.DataPropertyName = "Talla"
        Me.cTalla.HeaderText = "Talla"
        Me.cTalla.Name = "cTalla"
        Me.cTalla.ReadOnly = True
        Me.cTalla.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cTalla.Width = 120
        '
        'cIDLinea
        '
        Me.cIDLinea.DataPropertyName = "IDLineaArticulo"
        Me.cIDLinea.HeaderText = "IDLinea"
        Me.cIDLinea.Name = "cIDLinea"
        Me.cIDLinea.ReadOnly = True
        Me.cIDLinea.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cIDLinea.Visible = False
        '
        'cProceso
        '
        Me.cProceso.DataPropertyName = "Proceso"
        Me.cProceso.HeaderText = "Proceso"
        Me.cProceso.Name = "cProceso"
        Me.cProceso.ReadOnly = True
        Me.cProceso.Width = 217
        '
        'cNProceso
        '
        Me.cNProceso.DataPropertyName = "NProceso"
        Me.cNProceso.HeaderText = "NProceso"
        Me.cNProceso.Name = "cNProceso"
        Me.cNProceso.ReadOnly = True
        Me.cNProceso.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbOperario)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1131, 56)
        Me.GroupBox1.TabIndex = 315
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Operario"
        '
        'lbOperario
        '
        Me.lbOperario.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.lbOperario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbOperario.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbOperario.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOperario.Location = New System.Drawing.Point(3, 23)
        Me.lbOperario.Name = "lbOperario"
        Me.lbOperario.Size = New System.Drawing.Size(1125, 31)
        Me.lbOperario.TabIndex = 4
        Me.lbOperario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "NOrden"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº Orden"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Articulo"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Color"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 120
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Talla"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 120
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Proceso"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Proceso"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "IDLinea"
        Me.DataGridViewTextBoxColumn6.HeaderText = "IDLinea"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "NProceso"
        Me.DataGridViewTextBoxColumn7.HeaderText = "NProceso"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Proceso"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Validación"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnCancelar)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 524)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1131, 57)
        Me.Panel2.TabIndex = 319
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.HotTrack = True
        Me.TabControl1.ItemSize = New System.Drawing.Size(107, 36)
        Me.TabControl1.Location = New System.Drawing.Point(0, 56)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1131, 468)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 320
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dgProcesos)
        Me.TabPage1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 40)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1123, 424)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "PROCESOS"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.dgTareas)
        Me.TabPage2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 40)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1123, 424)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TAREAS"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'dgTareas
        '
        Me.dgTareas.AllowUserToAddRows = False
        Me.dgTareas.AllowUserToDeleteRows = False
        Me.dgTareas.AllowUserToResizeColumns = False
        Me.dgTareas.AllowUserToResizeRows = False
        Me.dgTareas.BackgroundColor = System.Drawing.Color.White
        Me.dgTareas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTareas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cFechaEntradaTarea, Me.cNTarea, Me.cDescripcion})
        Me.dgTareas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgTareas.Location = New System.Drawing.Point(3, 3)
        Me.dgTareas.MultiSelect = False
        Me.dgTareas.Name = "dgTareas"
        Me.dgTareas.ReadOnly = True
        Me.dgTareas.RowHeadersVisible = False
        Me.dgTareas.RowHeadersWidth = 43
        Me.dgTareas.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgTareas.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgTareas.RowTemplate.Height = 30
        Me.dgTareas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgTareas.Size = New System.Drawing.Size(1117, 418)
        Me.dgTareas.TabIndex = 152
        '
        'cFechaEntradaTarea
        '
        Me.cFechaEntradaTarea.DataPropertyName = "FechaEntrada"
        DataGridViewCellStyle39.Format = "dd/MM/yyyy HH:mm"
        Me.cFechaEntradaTarea.DefaultCellStyle = DataGridViewCellStyle39
        Me.cFechaEntradaTarea.HeaderText = "Fecha Entrada"
        Me.cFechaEntradaTarea.Name = "cFechaEntradaTarea"
        Me.cFechaEntradaTarea.ReadOnly = True
        Me.cFechaEntradaTarea.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cFechaEntradaTarea.Width = 132
        '
        'cNTarea
        '
        Me.cNTarea.DataPropertyName = "NTarea"
        Me.cNTarea.HeaderText = "Nº Tarea"
        Me.cNTarea.Name = "cNTarea"
        Me.cNTarea.ReadOnly = True
        Me.cNTarea.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNTarea.Width = 85
        '
        'cDescripcion
        '
        Me.cDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cDescripcion.DataPropertyName = "Descripcion"
        Me.cDescripcion.HeaderText = "Descripción"
        Me.cDescripcion.Name = "cDescripcion"
        Me.cDescripcion.ReadOnly = True
        Me.cDescripcion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dlgDetalleValidacionOperario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(1131, 581)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "dlgDetalleValidacionOperario"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Validación Operario"
        CType(Me.dgProcesos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.dgTareas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents dgProcesos As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbOperario As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cOrden As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cIDLinea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cProceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNProceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents dgTareas As System.Windows.Forms.DataGridView
    Friend WithEvents cFechaEntradaTarea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNTarea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
