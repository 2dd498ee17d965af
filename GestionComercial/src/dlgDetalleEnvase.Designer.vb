<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgDetalleEnvase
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgDetalleEnvase))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.gbEnvase1 = New System.Windows.Forms.GroupBox()
        Me.cbEnvase1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbUnidades = New System.Windows.Forms.Label()
        Me.gbEnvase2 = New System.Windows.Forms.GroupBox()
        Me.cbEnvase2 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gbEnvase3 = New System.Windows.Forms.GroupBox()
        Me.cbEnvase3 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dgDetalleEnvase = New System.Windows.Forms.DataGridView()
        Me.cNivel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNNivel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbEnvase1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.gbEnvase2.SuspendLayout()
        Me.gbEnvase3.SuspendLayout()
        CType(Me.dgDetalleEnvase, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.btnCancelar.Location = New System.Drawing.Point(398, 61)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(115, 46)
        Me.btnCancelar.TabIndex = 6
        Me.btnCancelar.Text = "Cerrar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'gbEnvase1
        '
        Me.gbEnvase1.Controls.Add(Me.cbEnvase1)
        Me.gbEnvase1.Controls.Add(Me.Label1)
        Me.gbEnvase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbEnvase1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbEnvase1.Location = New System.Drawing.Point(0, 0)
        Me.gbEnvase1.Name = "gbEnvase1"
        Me.gbEnvase1.Size = New System.Drawing.Size(525, 77)
        Me.gbEnvase1.TabIndex = 315
        Me.gbEnvase1.TabStop = False
        Me.gbEnvase1.Visible = False
        '
        'cbEnvase1
        '
        Me.cbEnvase1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEnvase1.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEnvase1.FormattingEnabled = True
        Me.cbEnvase1.Location = New System.Drawing.Point(401, 21)
        Me.cbEnvase1.Name = "cbEnvase1"
        Me.cbEnvase1.Size = New System.Drawing.Size(115, 50)
        Me.cbEnvase1.TabIndex = 175
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(371, 29)
        Me.Label1.TabIndex = 176
        Me.Label1.Text = "Nº Envase:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.lbUnidades)
        Me.Panel2.Controls.Add(Me.btnCancelar)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 427)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(525, 113)
        Me.Panel2.TabIndex = 319
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(383, 29)
        Me.Label4.TabIndex = 337
        Me.Label4.Text = "Total Unidades:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbUnidades
        '
        Me.lbUnidades.BackColor = System.Drawing.Color.LightYellow
        Me.lbUnidades.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbUnidades.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUnidades.Location = New System.Drawing.Point(398, 5)
        Me.lbUnidades.Margin = New System.Windows.Forms.Padding(0)
        Me.lbUnidades.Name = "lbUnidades"
        Me.lbUnidades.Size = New System.Drawing.Size(115, 50)
        Me.lbUnidades.TabIndex = 336
        Me.lbUnidades.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbEnvase2
        '
        Me.gbEnvase2.Controls.Add(Me.cbEnvase2)
        Me.gbEnvase2.Controls.Add(Me.Label2)
        Me.gbEnvase2.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbEnvase2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbEnvase2.Location = New System.Drawing.Point(0, 77)
        Me.gbEnvase2.Name = "gbEnvase2"
        Me.gbEnvase2.Size = New System.Drawing.Size(525, 77)
        Me.gbEnvase2.TabIndex = 320
        Me.gbEnvase2.TabStop = False
        Me.gbEnvase2.Visible = False
        '
        'cbEnvase2
        '
        Me.cbEnvase2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEnvase2.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEnvase2.FormattingEnabled = True
        Me.cbEnvase2.Location = New System.Drawing.Point(401, 21)
        Me.cbEnvase2.Name = "cbEnvase2"
        Me.cbEnvase2.Size = New System.Drawing.Size(115, 50)
        Me.cbEnvase2.TabIndex = 175
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(383, 29)
        Me.Label2.TabIndex = 176
        Me.Label2.Text = "Nº Envase:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbEnvase3
        '
        Me.gbEnvase3.Controls.Add(Me.cbEnvase3)
        Me.gbEnvase3.Controls.Add(Me.Label3)
        Me.gbEnvase3.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbEnvase3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbEnvase3.Location = New System.Drawing.Point(0, 154)
        Me.gbEnvase3.Name = "gbEnvase3"
        Me.gbEnvase3.Size = New System.Drawing.Size(525, 77)
        Me.gbEnvase3.TabIndex = 321
        Me.gbEnvase3.TabStop = False
        Me.gbEnvase3.Visible = False
        '
        'cbEnvase3
        '
        Me.cbEnvase3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEnvase3.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEnvase3.FormattingEnabled = True
        Me.cbEnvase3.Location = New System.Drawing.Point(401, 21)
        Me.cbEnvase3.Name = "cbEnvase3"
        Me.cbEnvase3.Size = New System.Drawing.Size(115, 50)
        Me.cbEnvase3.TabIndex = 175
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(383, 29)
        Me.Label3.TabIndex = 176
        Me.Label3.Text = "Nº Envase:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgDetalleEnvase
        '
        Me.dgDetalleEnvase.AllowUserToAddRows = False
        Me.dgDetalleEnvase.AllowUserToDeleteRows = False
        Me.dgDetalleEnvase.AllowUserToResizeRows = False
        Me.dgDetalleEnvase.BackgroundColor = System.Drawing.Color.White
        Me.dgDetalleEnvase.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDetalleEnvase.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNivel, Me.cNNivel, Me.cCantidad})
        Me.dgDetalleEnvase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgDetalleEnvase.Location = New System.Drawing.Point(0, 231)
        Me.dgDetalleEnvase.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dgDetalleEnvase.MultiSelect = False
        Me.dgDetalleEnvase.Name = "dgDetalleEnvase"
        Me.dgDetalleEnvase.RowHeadersVisible = False
        Me.dgDetalleEnvase.RowHeadersWidth = 43
        Me.dgDetalleEnvase.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgDetalleEnvase.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgDetalleEnvase.RowTemplate.Height = 50
        Me.dgDetalleEnvase.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgDetalleEnvase.Size = New System.Drawing.Size(525, 196)
        Me.dgDetalleEnvase.TabIndex = 339
        '
        'cNivel
        '
        Me.cNivel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cNivel.DataPropertyName = "Nivel"
        Me.cNivel.HeaderText = "Estado"
        Me.cNivel.Name = "cNivel"
        Me.cNivel.ReadOnly = True
        Me.cNivel.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cNNivel
        '
        Me.cNNivel.DataPropertyName = "NNivel"
        Me.cNNivel.HeaderText = "NNivel"
        Me.cNNivel.Name = "cNNivel"
        Me.cNNivel.ReadOnly = True
        Me.cNNivel.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNNivel.Visible = False
        '
        'cCantidad
        '
        Me.cCantidad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.cCantidad.DataPropertyName = "Cantidad"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidad.DefaultCellStyle = DataGridViewCellStyle1
        Me.cCantidad.HeaderText = "Cantidad"
        Me.cCantidad.Name = "cCantidad"
        Me.cCantidad.ReadOnly = True
        Me.cCantidad.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCantidad.Width = 88
        '
        'dlgDetalleEnvase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(525, 540)
        Me.ControlBox = False
        Me.Controls.Add(Me.dgDetalleEnvase)
        Me.Controls.Add(Me.gbEnvase3)
        Me.Controls.Add(Me.gbEnvase2)
        Me.Controls.Add(Me.gbEnvase1)
        Me.Controls.Add(Me.Panel2)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "dlgDetalleEnvase"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Detalle Envase"
        Me.gbEnvase1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.gbEnvase2.ResumeLayout(False)
        Me.gbEnvase3.ResumeLayout(False)
        CType(Me.dgDetalleEnvase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents gbEnvase1 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cbEnvase1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gbEnvase2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbEnvase2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gbEnvase3 As System.Windows.Forms.GroupBox
    Friend WithEvents cbEnvase3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dgDetalleEnvase As System.Windows.Forms.DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbUnidades As System.Windows.Forms.Label
    Friend WithEvents cNivel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNNivel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidad As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
