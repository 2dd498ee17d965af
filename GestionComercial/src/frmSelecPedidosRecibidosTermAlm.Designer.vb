<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelecPedidosRecibidosTermAlm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelecPedidosRecibidosTermAlm))
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbProveedor = New System.Windows.Forms.Label()
        Me.ckProveedor = New System.Windows.Forms.CheckBox()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Barra = New System.Windows.Forms.ToolStrip()
        Me.btnContinuar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.dgPedidos = New System.Windows.Forms.DataGridView()
        Me.cNPedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNPedidoProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cEstado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColorFila = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.Barra.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dgPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lbProveedor)
        Me.Panel1.Controls.Add(Me.ckProveedor)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 55)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1011, 58)
        Me.Panel1.TabIndex = 138
        '
        'lbProveedor
        '
        Me.lbProveedor.BackColor = System.Drawing.Color.Lavender
        Me.lbProveedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbProveedor.Location = New System.Drawing.Point(195, 9)
        Me.lbProveedor.Name = "lbProveedor"
        Me.lbProveedor.Size = New System.Drawing.Size(690, 38)
        Me.lbProveedor.TabIndex = 2
        Me.lbProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbProveedor.Visible = False
        '
        'ckProveedor
        '
        Me.ckProveedor.AutoSize = True
        Me.ckProveedor.Location = New System.Drawing.Point(12, 18)
        Me.ckProveedor.Name = "ckProveedor"
        Me.ckProveedor.Size = New System.Drawing.Size(177, 22)
        Me.ckProveedor.TabIndex = 1
        Me.ckProveedor.Text = "Filtrar Proveedor"
        Me.ckProveedor.UseVisualStyleBackColor = True
        '
        'btnCerrar
        '
        Me.btnCerrar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(68, 52)
        Me.btnCerrar.Text = "Cancelar"
        Me.btnCerrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCerrar.ToolTipText = "Cancelar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 55)
        '
        'Barra
        '
        Me.Barra.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Barra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnContinuar, Me.ToolStripSeparator2, Me.ToolStripLabel1})
        Me.Barra.Location = New System.Drawing.Point(0, 0)
        Me.Barra.Name = "Barra"
        Me.Barra.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.Barra.Size = New System.Drawing.Size(1011, 55)
        Me.Barra.TabIndex = 137
        Me.Barra.Text = "ToolStrip1"
        '
        'btnContinuar
        '
        Me.btnContinuar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnContinuar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContinuar.Image = CType(resources.GetObject("btnContinuar.Image"), System.Drawing.Image)
        Me.btnContinuar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnContinuar.Name = "btnContinuar"
        Me.btnContinuar.Size = New System.Drawing.Size(75, 52)
        Me.btnContinuar.Text = "Continuar"
        Me.btnContinuar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnContinuar.ToolTipText = "Continuar"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 55)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(566, 52)
        Me.ToolStripLabel1.Text = "     Seleccione Los Pedidos Recibidos Pulsando Sobre Ellos"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.dgPedidos)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 113)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1011, 530)
        Me.Panel2.TabIndex = 139
        '
        'dgPedidos
        '
        Me.dgPedidos.AllowUserToAddRows = False
        Me.dgPedidos.AllowUserToDeleteRows = False
        Me.dgPedidos.AllowUserToResizeRows = False
        Me.dgPedidos.BackgroundColor = System.Drawing.Color.White
        Me.dgPedidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPedidos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNPedido, Me.cFecha, Me.cNPedidoProveedor, Me.cProveedor, Me.cEstado, Me.cColorFila})
        Me.dgPedidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgPedidos.Location = New System.Drawing.Point(0, 0)
        Me.dgPedidos.Name = "dgPedidos"
        Me.dgPedidos.ReadOnly = True
        Me.dgPedidos.RowHeadersVisible = False
        Me.dgPedidos.RowTemplate.Height = 40
        Me.dgPedidos.Size = New System.Drawing.Size(1011, 530)
        Me.dgPedidos.TabIndex = 0
        '
        'cNPedido
        '
        Me.cNPedido.HeaderText = "Nº Pedido"
        Me.cNPedido.Name = "cNPedido"
        Me.cNPedido.ReadOnly = True
        Me.cNPedido.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cNPedido.Width = 130
        '
        'cFecha
        '
        DataGridViewCellStyle25.Format = "dd/MM/yy"
        Me.cFecha.DefaultCellStyle = DataGridViewCellStyle25
        Me.cFecha.HeaderText = "Fecha"
        Me.cFecha.Name = "cFecha"
        Me.cFecha.ReadOnly = True
        Me.cFecha.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cFecha.Width = 120
        '
        'cNPedidoProveedor
        '
        Me.cNPedidoProveedor.HeaderText = "Pedido Proveedor"
        Me.cNPedidoProveedor.Name = "cNPedidoProveedor"
        Me.cNPedidoProveedor.ReadOnly = True
        Me.cNPedidoProveedor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cNPedidoProveedor.Width = 180
        '
        'cProveedor
        '
        Me.cProveedor.HeaderText = "Proveedor"
        Me.cProveedor.Name = "cProveedor"
        Me.cProveedor.ReadOnly = True
        Me.cProveedor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cProveedor.Width = 400
        '
        'cEstado
        '
        Me.cEstado.HeaderText = "Estado"
        Me.cEstado.Name = "cEstado"
        Me.cEstado.ReadOnly = True
        Me.cEstado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cEstado.Width = 150
        '
        'cColorFila
        '
        Me.cColorFila.HeaderText = "Color Fila"
        Me.cColorFila.Name = "cColorFila"
        Me.cColorFila.ReadOnly = True
        Me.cColorFila.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº Pedido"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn1.Width = 130
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle26.Format = "dd/MM/yy"
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn2.HeaderText = "Fecha"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Pedido Proveedor"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn3.Width = 180
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Proveedor"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn4.Width = 400
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Estado"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'frmSelecPedidosRecibidosTermAlm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1011, 643)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Barra)
        Me.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "frmSelecPedidosRecibidosTermAlm"
        Me.ShowIcon = False
        Me.Text = "Pedidos Pendientes de Recibir"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Barra.ResumeLayout(False)
        Me.Barra.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.dgPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ckProveedor As System.Windows.Forms.CheckBox
    Friend WithEvents lbProveedor As System.Windows.Forms.Label
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Barra As System.Windows.Forms.ToolStrip
    Friend WithEvents btnContinuar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents dgPedidos As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNPedido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNPedidoProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cEstado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColorFila As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
