<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgPesajeMP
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgPesajeMP))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgDetallePesajes = New System.Windows.Forms.DataGridView()
        Me.cNPesada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cEliminarPesada = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnValidarPeso = New System.Windows.Forms.Button()
        Me.lbPesoBascula = New System.Windows.Forms.Label()
        Me.cbSoporte = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbPesoTotal = New System.Windows.Forms.Label()
        Me.lbMateriaPrima = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbColor = New System.Windows.Forms.Label()
        Me.PanelLote = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbLote = New System.Windows.Forms.Label()
        Me.tmrBascula = New System.Windows.Forms.Timer(Me.components)
        Me.tmrLectorCodigosBarras = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgDetallePesajes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.PanelLote.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgDetallePesajes
        '
        Me.dgDetallePesajes.AllowUserToAddRows = False
        Me.dgDetallePesajes.AllowUserToDeleteRows = False
        Me.dgDetallePesajes.AllowUserToResizeColumns = False
        Me.dgDetallePesajes.AllowUserToResizeRows = False
        Me.dgDetallePesajes.BackgroundColor = System.Drawing.Color.White
        Me.dgDetallePesajes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDetallePesajes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNPesada, Me.cCant, Me.cEliminarPesada})
        Me.dgDetallePesajes.Location = New System.Drawing.Point(7, 23)
        Me.dgDetallePesajes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dgDetallePesajes.MultiSelect = False
        Me.dgDetallePesajes.Name = "dgDetallePesajes"
        Me.dgDetallePesajes.ReadOnly = True
        Me.dgDetallePesajes.RowHeadersVisible = False
        Me.dgDetallePesajes.RowHeadersWidth = 43
        Me.dgDetallePesajes.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgDetallePesajes.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgDetallePesajes.RowTemplate.Height = 50
        Me.dgDetallePesajes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgDetallePesajes.Size = New System.Drawing.Size(359, 299)
        Me.dgDetallePesajes.TabIndex = 364
        '
        'cNPesada
        '
        Me.cNPesada.DataPropertyName = "NPesada"
        Me.cNPesada.HeaderText = "Nº Pesada"
        Me.cNPesada.Name = "cNPesada"
        Me.cNPesada.ReadOnly = True
        '
        'cCant
        '
        Me.cCant.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cCant.DataPropertyName = "Peso"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "N3"
        Me.cCant.DefaultCellStyle = DataGridViewCellStyle1
        Me.cCant.HeaderText = "Peso"
        Me.cCant.Name = "cCant"
        Me.cCant.ReadOnly = True
        '
        'cEliminarPesada
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.NullValue = "Eliminar"
        Me.cEliminarPesada.DefaultCellStyle = DataGridViewCellStyle2
        Me.cEliminarPesada.HeaderText = "Eliminar"
        Me.cEliminarPesada.Name = "cEliminarPesada"
        Me.cEliminarPesada.ReadOnly = True
        Me.cEliminarPesada.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cEliminarPesada.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnValidarPeso)
        Me.GroupBox2.Controls.Add(Me.lbPesoBascula)
        Me.GroupBox2.Controls.Add(Me.cbSoporte)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(491, 250)
        Me.GroupBox2.TabIndex = 174
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Peso Báscula"
        '
        'btnValidarPeso
        '
        Me.btnValidarPeso.Image = CType(resources.GetObject("btnValidarPeso.Image"), System.Drawing.Image)
        Me.btnValidarPeso.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnValidarPeso.Location = New System.Drawing.Point(337, 172)
        Me.btnValidarPeso.Name = "btnValidarPeso"
        Me.btnValidarPeso.Size = New System.Drawing.Size(148, 72)
        Me.btnValidarPeso.TabIndex = 363
        Me.btnValidarPeso.Text = "Validar Peso"
        Me.btnValidarPeso.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnValidarPeso.UseVisualStyleBackColor = True
        '
        'lbPesoBascula
        '
        Me.lbPesoBascula.BackColor = System.Drawing.Color.LightYellow
        Me.lbPesoBascula.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbPesoBascula.Font = New System.Drawing.Font("Tahoma", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPesoBascula.Location = New System.Drawing.Point(7, 23)
        Me.lbPesoBascula.Margin = New System.Windows.Forms.Padding(0)
        Me.lbPesoBascula.Name = "lbPesoBascula"
        Me.lbPesoBascula.Size = New System.Drawing.Size(478, 146)
        Me.lbPesoBascula.TabIndex = 366
        Me.lbPesoBascula.Text = "0,000 Kg"
        Me.lbPesoBascula.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbSoporte
        '
        Me.cbSoporte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSoporte.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSoporte.FormattingEnabled = True
        Me.cbSoporte.Location = New System.Drawing.Point(91, 185)
        Me.cbSoporte.Name = "cbSoporte"
        Me.cbSoporte.Size = New System.Drawing.Size(240, 41)
        Me.cbSoporte.TabIndex = 365
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 199)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 19)
        Me.Label2.TabIndex = 366
        Me.Label2.Text = "Soporte:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnAceptar)
        Me.Panel2.Controls.Add(Me.btnCancelar)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 401)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(894, 69)
        Me.Panel2.TabIndex = 176
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.Transparent
        Me.btnAceptar.ForeColor = System.Drawing.Color.Black
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(614, 3)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(131, 55)
        Me.btnAceptar.TabIndex = 1
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.Transparent
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.ForeColor = System.Drawing.Color.Black
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(751, 3)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(131, 55)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lbPesoTotal)
        Me.GroupBox1.Controls.Add(Me.dgDetallePesajes)
        Me.GroupBox1.Location = New System.Drawing.Point(509, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(373, 395)
        Me.GroupBox1.TabIndex = 365
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Pesadas"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 352)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 19)
        Me.Label3.TabIndex = 367
        Me.Label3.Text = "Peso Total:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbPesoTotal
        '
        Me.lbPesoTotal.BackColor = System.Drawing.Color.LightYellow
        Me.lbPesoTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbPesoTotal.Font = New System.Drawing.Font("Tahoma", 24.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPesoTotal.Location = New System.Drawing.Point(111, 334)
        Me.lbPesoTotal.Margin = New System.Windows.Forms.Padding(0)
        Me.lbPesoTotal.Name = "lbPesoTotal"
        Me.lbPesoTotal.Size = New System.Drawing.Size(218, 43)
        Me.lbPesoTotal.TabIndex = 365
        Me.lbPesoTotal.Text = "0,000 Kg"
        Me.lbPesoTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbMateriaPrima
        '
        Me.lbMateriaPrima.BackColor = System.Drawing.Color.LightYellow
        Me.lbMateriaPrima.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMateriaPrima.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMateriaPrima.Location = New System.Drawing.Point(7, 23)
        Me.lbMateriaPrima.Margin = New System.Windows.Forms.Padding(0)
        Me.lbMateriaPrima.Name = "lbMateriaPrima"
        Me.lbMateriaPrima.Size = New System.Drawing.Size(478, 43)
        Me.lbMateriaPrima.TabIndex = 368
        Me.lbMateriaPrima.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.lbColor)
        Me.GroupBox3.Controls.Add(Me.PanelLote)
        Me.GroupBox3.Controls.Add(Me.lbMateriaPrima)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 256)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(491, 139)
        Me.GroupBox3.TabIndex = 366
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Materia Prima"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 19)
        Me.Label1.TabIndex = 373
        Me.Label1.Text = "Color:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbColor
        '
        Me.lbColor.BackColor = System.Drawing.Color.LightYellow
        Me.lbColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbColor.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbColor.Location = New System.Drawing.Point(66, 78)
        Me.lbColor.Margin = New System.Windows.Forms.Padding(0)
        Me.lbColor.Name = "lbColor"
        Me.lbColor.Size = New System.Drawing.Size(179, 43)
        Me.lbColor.TabIndex = 372
        Me.lbColor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLote
        '
        Me.PanelLote.Controls.Add(Me.Label5)
        Me.PanelLote.Controls.Add(Me.lbLote)
        Me.PanelLote.Location = New System.Drawing.Point(259, 73)
        Me.PanelLote.Name = "PanelLote"
        Me.PanelLote.Size = New System.Drawing.Size(226, 56)
        Me.PanelLote.TabIndex = 371
        Me.PanelLote.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 19)
        Me.Label5.TabIndex = 370
        Me.Label5.Text = "Lote:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbLote
        '
        Me.lbLote.BackColor = System.Drawing.Color.LightYellow
        Me.lbLote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbLote.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLote.Location = New System.Drawing.Point(64, 5)
        Me.lbLote.Margin = New System.Windows.Forms.Padding(0)
        Me.lbLote.Name = "lbLote"
        Me.lbLote.Size = New System.Drawing.Size(162, 43)
        Me.lbLote.TabIndex = 369
        Me.lbLote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tmrBascula
        '
        Me.tmrBascula.Interval = 200
        '
        'tmrLectorCodigosBarras
        '
        Me.tmrLectorCodigosBarras.Interval = 200
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "NEnvase"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº Envase"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Cantidad"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn2.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Cantidad"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn3.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "NEnvase"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn4.HeaderText = "Nº Envase"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Cantidad"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn5.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'dlgPesajeMP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(894, 470)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Panel2)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "dlgPesajeMP"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Báscula"
        CType(Me.dgDetallePesajes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.PanelLote.ResumeLayout(False)
        Me.PanelLote.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnValidarPeso As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgDetallePesajes As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbSoporte As System.Windows.Forms.ComboBox
    Friend WithEvents lbPesoBascula As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbPesoTotal As System.Windows.Forms.Label
    Friend WithEvents lbMateriaPrima As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbLote As System.Windows.Forms.Label
    Friend WithEvents tmrBascula As System.Windows.Forms.Timer
    Friend WithEvents PanelLote As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbColor As System.Windows.Forms.Label
    Friend WithEvents tmrLectorCodigosBarras As System.Windows.Forms.Timer
    Friend WithEvents cNPesada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCant As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cEliminarPesada As System.Windows.Forms.DataGridViewButtonColumn
End Class
