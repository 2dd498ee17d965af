<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgPedidos
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgPedidos))
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cbSerie = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgPedidos = New System.Windows.Forms.DataGridView()
        Me.BarraProg = New System.Windows.Forms.ProgressBar()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.btnImportar = New System.Windows.Forms.ToolStripButton()
        Me.cCheck = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cIdPedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cIdCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPoblacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCodPostal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPais = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cEmail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbSerie)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.dgPedidos)
        Me.GroupBox1.Controls.Add(Me.BarraProg)
        Me.GroupBox1.Controls.Add(Me.ToolStrip2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1020, 613)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Pedidos Pendientes de Importar"
        '
        'cbSerie
        '
        Me.cbSerie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSerie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSerie.Location = New System.Drawing.Point(844, 25)
        Me.cbSerie.Name = "cbSerie"
        Me.cbSerie.Size = New System.Drawing.Size(45, 21)
        Me.cbSerie.TabIndex = 208
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(728, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 15)
        Me.Label2.TabIndex = 207
        Me.Label2.Text = "Serie Pedidos :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgPedidos
        '
        Me.dgPedidos.AllowUserToAddRows = False
        Me.dgPedidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPedidos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cCheck, Me.cIdPedido, Me.cFecha, Me.cCliente, Me.cIdCliente, Me.cPoblacion, Me.cCodPostal, Me.cPais, Me.cFPago, Me.cTotal, Me.cEmail})
        Me.dgPedidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgPedidos.Location = New System.Drawing.Point(3, 52)
        Me.dgPedidos.Name = "dgPedidos"
        Me.dgPedidos.RowHeadersWidth = 35
        Me.dgPedidos.Size = New System.Drawing.Size(1014, 535)
        Me.dgPedidos.TabIndex = 0
        '
        'BarraProg
        '
        Me.BarraProg.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarraProg.Location = New System.Drawing.Point(3, 587)
        Me.BarraProg.Name = "BarraProg"
        Me.BarraProg.Size = New System.Drawing.Size(1014, 23)
        Me.BarraProg.TabIndex = 4
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton4, Me.ToolStripSeparator2, Me.ToolStripButton5, Me.ToolStripButton1, Me.btnImportar})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 16)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(1014, 36)
        Me.ToolStrip2.TabIndex = 3
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(42, 33)
        Me.ToolStripButton4.Text = "Cerrar"
        Me.ToolStripButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton4.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 36)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(89, 33)
        Me.ToolStripButton5.Text = "Actualizar Datos"
        Me.ToolStripButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(77, 33)
        Me.ToolStripButton1.Text = "Selecc. Todos"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnImportar
        '
        Me.btnImportar.Image = CType(resources.GetObject("btnImportar.Image"), System.Drawing.Image)
        Me.btnImportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImportar.Name = "btnImportar"
        Me.btnImportar.Size = New System.Drawing.Size(53, 33)
        Me.btnImportar.Text = "Importar"
        Me.btnImportar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cCheck
        '
        Me.cCheck.HeaderText = ""
        Me.cCheck.Name = "cCheck"
        Me.cCheck.Width = 20
        '
        'cIdPedido
        '
        Me.cIdPedido.HeaderText = "Id."
        Me.cIdPedido.Name = "cIdPedido"
        Me.cIdPedido.ReadOnly = True
        Me.cIdPedido.Width = 60
        '
        'cFecha
        '
        Me.cFecha.HeaderText = "Fecha"
        Me.cFecha.Name = "cFecha"
        Me.cFecha.ReadOnly = True
        Me.cFecha.Width = 90
        '
        'cCliente
        '
        Me.cCliente.HeaderText = "Cliente"
        Me.cCliente.Name = "cCliente"
        Me.cCliente.ReadOnly = True
        Me.cCliente.Width = 200
        '
        'cIdCliente
        '
        Me.cIdCliente.HeaderText = "Id. Cliente"
        Me.cIdCliente.Name = "cIdCliente"
        Me.cIdCliente.ReadOnly = True
        Me.cIdCliente.Visible = False
        Me.cIdCliente.Width = 5
        '
        'cPoblacion
        '
        Me.cPoblacion.HeaderText = "Poblacion"
        Me.cPoblacion.Name = "cPoblacion"
        Me.cPoblacion.ReadOnly = True
        '
        'cCodPostal
        '
        Me.cCodPostal.HeaderText = "C. Postal"
        Me.cCodPostal.Name = "cCodPostal"
        Me.cCodPostal.ReadOnly = True
        Me.cCodPostal.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cPais
        '
        Me.cPais.HeaderText = "Pais"
        Me.cPais.Name = "cPais"
        Me.cPais.ReadOnly = True
        Me.cPais.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cFPago
        '
        Me.cFPago.HeaderText = "Forma de Pago"
        Me.cFPago.Name = "cFPago"
        Me.cFPago.ReadOnly = True
        Me.cFPago.Width = 180
        '
        'cTotal
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cTotal.DefaultCellStyle = DataGridViewCellStyle33
        Me.cTotal.HeaderText = "Total"
        Me.cTotal.Name = "cTotal"
        Me.cTotal.ReadOnly = True
        '
        'cEmail
        '
        Me.cEmail.HeaderText = "EMail"
        Me.cEmail.Name = "cEmail"
        Me.cEmail.Visible = False
        '
        'dlgPedidos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 613)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgPedidos"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Importacion de Pedidos"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents dgPedidos As System.Windows.Forms.DataGridView
  Friend WithEvents BarraProg As System.Windows.Forms.ProgressBar
  Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
  Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
  Friend WithEvents btnImportar As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
  Friend WithEvents cbSerie As System.Windows.Forms.ComboBox
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents cCheck As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents cIdPedido As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents cFecha As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents cCliente As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents cIdCliente As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents cPoblacion As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents cCodPostal As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents cPais As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents cFPago As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents cTotal As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents cEmail As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
