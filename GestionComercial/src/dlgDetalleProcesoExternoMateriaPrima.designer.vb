<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgDetalleProcesoExternoMateriaPrima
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgDetalleProcesoExternoMateriaPrima))
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.dgEntrega = New System.Windows.Forms.DataGridView
        Me.cNAlbaranEntrega = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cFechaEntrega = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadEntrega = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cOperarioEntrega = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.dgRecepcion = New System.Windows.Forms.DataGridView
        Me.cNAlbaranRecepcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cFechaRecepcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadRecepcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cOperarioRecepcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbMateriaPrima = New System.Windows.Forms.Label
        Me.lbColor = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgEntrega, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgRecepcion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(689, 347)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lbColor)
        Me.Panel1.Controls.Add(Me.lbMateriaPrima)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(2, 16)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(685, 329)
        Me.Panel1.TabIndex = 317
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TabControl1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 36)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(685, 293)
        Me.TabControl1.TabIndex = 317
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dgEntrega)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(677, 267)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Entrega"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'dgEntrega
        '
        Me.dgEntrega.AllowUserToAddRows = False
        Me.dgEntrega.AllowUserToDeleteRows = False
        Me.dgEntrega.AllowUserToOrderColumns = True
        Me.dgEntrega.BackgroundColor = System.Drawing.Color.White
        Me.dgEntrega.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgEntrega.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNAlbaranEntrega, Me.cFechaEntrega, Me.cCantidadEntrega, Me.cOperarioEntrega})
        Me.dgEntrega.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgEntrega.Location = New System.Drawing.Point(3, 3)
        Me.dgEntrega.Margin = New System.Windows.Forms.Padding(2)
        Me.dgEntrega.MultiSelect = False
        Me.dgEntrega.Name = "dgEntrega"
        Me.dgEntrega.RowHeadersVisible = False
        Me.dgEntrega.RowHeadersWidth = 43
        Me.dgEntrega.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgEntrega.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgEntrega.Size = New System.Drawing.Size(671, 261)
        Me.dgEntrega.TabIndex = 316
        '
        'cNAlbaranEntrega
        '
        Me.cNAlbaranEntrega.DataPropertyName = "NAlbaranEntrega"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.LightYellow
        Me.cNAlbaranEntrega.DefaultCellStyle = DataGridViewCellStyle4
        Me.cNAlbaranEntrega.HeaderText = "Nº Albarán"
        Me.cNAlbaranEntrega.Name = "cNAlbaranEntrega"
        Me.cNAlbaranEntrega.Width = 80
        '
        'cFechaEntrega
        '
        Me.cFechaEntrega.DataPropertyName = "Fecha"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.LightYellow
        DataGridViewCellStyle5.Format = "dd/MM/yyyy HH:mm"
        Me.cFechaEntrega.DefaultCellStyle = DataGridViewCellStyle5
        Me.cFechaEntrega.HeaderText = "Fecha Entrega"
        Me.cFechaEntrega.Name = "cFechaEntrega"
        Me.cFechaEntrega.Width = 120
        '
        'cCantidadEntrega
        '
        Me.cCantidadEntrega.DataPropertyName = "Cantidad"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightYellow
        Me.cCantidadEntrega.DefaultCellStyle = DataGridViewCellStyle1
        Me.cCantidadEntrega.HeaderText = "Cantidad Entregada"
        Me.cCantidadEntrega.Name = "cCantidadEntrega"
        Me.cCantidadEntrega.Width = 75
        '
        'cOperarioEntrega
        '
        Me.cOperarioEntrega.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cOperarioEntrega.DataPropertyName = "Operario"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.LightYellow
        Me.cOperarioEntrega.DefaultCellStyle = DataGridViewCellStyle2
        Me.cOperarioEntrega.HeaderText = "Operario"
        Me.cOperarioEntrega.Name = "cOperarioEntrega"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.dgRecepcion)
        Me.TabPage2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(677, 288)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Recepción"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'dgRecepcion
        '
        Me.dgRecepcion.AllowUserToAddRows = False
        Me.dgRecepcion.AllowUserToDeleteRows = False
        Me.dgRecepcion.AllowUserToOrderColumns = True
        Me.dgRecepcion.BackgroundColor = System.Drawing.Color.White
        Me.dgRecepcion.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgRecepcion.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNAlbaranRecepcion, Me.cFechaRecepcion, Me.cCantidadRecepcion, Me.cOperarioRecepcion})
        Me.dgRecepcion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgRecepcion.Location = New System.Drawing.Point(3, 3)
        Me.dgRecepcion.Margin = New System.Windows.Forms.Padding(2)
        Me.dgRecepcion.MultiSelect = False
        Me.dgRecepcion.Name = "dgRecepcion"
        Me.dgRecepcion.RowHeadersVisible = False
        Me.dgRecepcion.RowHeadersWidth = 43
        Me.dgRecepcion.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgRecepcion.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgRecepcion.Size = New System.Drawing.Size(671, 282)
        Me.dgRecepcion.TabIndex = 317
        '
        'cNAlbaranRecepcion
        '
        Me.cNAlbaranRecepcion.DataPropertyName = "NAlbaranRecepcion"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.LightYellow
        Me.cNAlbaranRecepcion.DefaultCellStyle = DataGridViewCellStyle9
        Me.cNAlbaranRecepcion.HeaderText = "Nº Albarán"
        Me.cNAlbaranRecepcion.Name = "cNAlbaranRecepcion"
        Me.cNAlbaranRecepcion.Width = 80
        '
        'cFechaRecepcion
        '
        Me.cFechaRecepcion.DataPropertyName = "Fecha"
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.LightYellow
        DataGridViewCellStyle10.Format = "dd/MM/yyyy HH:mm"
        Me.cFechaRecepcion.DefaultCellStyle = DataGridViewCellStyle10
        Me.cFechaRecepcion.HeaderText = "Fecha Recepción"
        Me.cFechaRecepcion.Name = "cFechaRecepcion"
        Me.cFechaRecepcion.Width = 120
        '
        'cCantidadRecepcion
        '
        Me.cCantidadRecepcion.DataPropertyName = "Cantidad"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.LightYellow
        Me.cCantidadRecepcion.DefaultCellStyle = DataGridViewCellStyle11
        Me.cCantidadRecepcion.HeaderText = "Cantidad Recibida"
        Me.cCantidadRecepcion.Name = "cCantidadRecepcion"
        Me.cCantidadRecepcion.Width = 75
        '
        'cOperarioRecepcion
        '
        Me.cOperarioRecepcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cOperarioRecepcion.DataPropertyName = "Operario"
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.LightYellow
        Me.cOperarioRecepcion.DefaultCellStyle = DataGridViewCellStyle12
        Me.cOperarioRecepcion.HeaderText = "Operario"
        Me.cOperarioRecepcion.Name = "cOperarioRecepcion"
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(584, 352)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(99, 27)
        Me.btnCancelar.TabIndex = 4
        Me.btnCancelar.Text = "Cerrar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "NMateriaPrima"
        Me.DataGridViewTextBoxColumn1.HeaderText = "NMateriaPrima"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Referencia"
        DataGridViewCellStyle6.Format = "dd/MM/yyyy HH:mm"
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn2.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn2.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 150
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "MateriaPrima"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Materia Prima"
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 100
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Color"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Medida"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Ud. Medida"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 60
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Cant"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn6.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 120
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Cantidad"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Cantidad Recibida"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 75
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Operario"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Operario"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 13)
        Me.Label1.TabIndex = 318
        Me.Label1.Text = "Materia Prima:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(448, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 319
        Me.Label2.Text = "Color:"
        '
        'lbMateriaPrima
        '
        Me.lbMateriaPrima.BackColor = System.Drawing.SystemColors.Info
        Me.lbMateriaPrima.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMateriaPrima.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMateriaPrima.Location = New System.Drawing.Point(107, 6)
        Me.lbMateriaPrima.Name = "lbMateriaPrima"
        Me.lbMateriaPrima.Size = New System.Drawing.Size(335, 21)
        Me.lbMateriaPrima.TabIndex = 320
        Me.lbMateriaPrima.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbColor
        '
        Me.lbColor.BackColor = System.Drawing.SystemColors.Info
        Me.lbColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbColor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbColor.Location = New System.Drawing.Point(497, 6)
        Me.lbColor.Name = "lbColor"
        Me.lbColor.Size = New System.Drawing.Size(181, 21)
        Me.lbColor.TabIndex = 321
        Me.lbColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dlgDetalleProcesoExternoMateriaPrima
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(689, 385)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.GroupBox1)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgDetalleProcesoExternoMateriaPrima"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Detalle Entrega/Recepción de Materias Primas a Proveedor"
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.dgEntrega, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.dgRecepcion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dgEntrega As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents dgRecepcion As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNAlbaranEntrega As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaEntrega As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadEntrega As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cOperarioEntrega As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNAlbaranRecepcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaRecepcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadRecepcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cOperarioRecepcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbColor As System.Windows.Forms.Label
    Friend WithEvents lbMateriaPrima As System.Windows.Forms.Label
End Class
