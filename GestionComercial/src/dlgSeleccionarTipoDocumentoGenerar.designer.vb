<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgSeleccionarTipoDocumentoGenerar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgSeleccionarTipoDocumentoGenerar))
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.rbPedido = New System.Windows.Forms.RadioButton()
        Me.rbOrden = New System.Windows.Forms.RadioButton()
        Me.CachedlistadoEntradasSalidas1 = New GestionComercial.CachedlistadoEntradasSalidas()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.gbPedido = New System.Windows.Forms.GroupBox()
        Me.rbPedidoExistente = New System.Windows.Forms.RadioButton()
        Me.rbNuevoPedido = New System.Windows.Forms.RadioButton()
        Me.dgPedidos = New System.Windows.Forms.DataGridView()
        Me.cNPedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaEntrega = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        Me.gbPedido.SuspendLayout()
        CType(Me.dgPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(88, 322)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 182
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(179, 322)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 183
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'rbPedido
        '
        Me.rbPedido.AutoSize = True
        Me.rbPedido.Checked = True
        Me.rbPedido.Location = New System.Drawing.Point(11, 20)
        Me.rbPedido.Name = "rbPedido"
        Me.rbPedido.Size = New System.Drawing.Size(131, 17)
        Me.rbPedido.TabIndex = 184
        Me.rbPedido.TabStop = True
        Me.rbPedido.Text = "Pedido de Compra"
        Me.rbPedido.UseVisualStyleBackColor = True
        '
        'rbOrden
        '
        Me.rbOrden.AutoSize = True
        Me.rbOrden.Location = New System.Drawing.Point(11, 281)
        Me.rbOrden.Name = "rbOrden"
        Me.rbOrden.Size = New System.Drawing.Size(144, 17)
        Me.rbOrden.TabIndex = 185
        Me.rbOrden.Text = "Orden de Producción"
        Me.rbOrden.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.gbPedido)
        Me.GroupBox1.Controls.Add(Me.rbOrden)
        Me.GroupBox1.Controls.Add(Me.rbPedido)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(329, 304)
        Me.GroupBox1.TabIndex = 189
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Seleccione el tipo de documento a crear o utilizar"
        '
        'gbPedido
        '
        Me.gbPedido.Controls.Add(Me.rbPedidoExistente)
        Me.gbPedido.Controls.Add(Me.rbNuevoPedido)
        Me.gbPedido.Controls.Add(Me.dgPedidos)
        Me.gbPedido.Location = New System.Drawing.Point(36, 39)
        Me.gbPedido.Name = "gbPedido"
        Me.gbPedido.Size = New System.Drawing.Size(281, 224)
        Me.gbPedido.TabIndex = 187
        Me.gbPedido.TabStop = False
        '
        'rbPedidoExistente
        '
        Me.rbPedidoExistente.AutoSize = True
        Me.rbPedidoExistente.Location = New System.Drawing.Point(6, 43)
        Me.rbPedidoExistente.Name = "rbPedidoExistente"
        Me.rbPedidoExistente.Size = New System.Drawing.Size(119, 17)
        Me.rbPedidoExistente.TabIndex = 188
        Me.rbPedidoExistente.Text = "Pedido Existente"
        Me.rbPedidoExistente.UseVisualStyleBackColor = True
        '
        'rbNuevoPedido
        '
        Me.rbNuevoPedido.AutoSize = True
        Me.rbNuevoPedido.Checked = True
        Me.rbNuevoPedido.Location = New System.Drawing.Point(6, 20)
        Me.rbNuevoPedido.Name = "rbNuevoPedido"
        Me.rbNuevoPedido.Size = New System.Drawing.Size(103, 17)
        Me.rbNuevoPedido.TabIndex = 187
        Me.rbNuevoPedido.TabStop = True
        Me.rbNuevoPedido.Text = "Nuevo Pedido"
        Me.rbNuevoPedido.UseVisualStyleBackColor = True
        '
        'dgPedidos
        '
        Me.dgPedidos.AllowUserToAddRows = False
        Me.dgPedidos.AllowUserToDeleteRows = False
        Me.dgPedidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPedidos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNPedido, Me.cFechaEntrega})
        Me.dgPedidos.Location = New System.Drawing.Point(6, 68)
        Me.dgPedidos.Name = "dgPedidos"
        Me.dgPedidos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgPedidos.Size = New System.Drawing.Size(268, 150)
        Me.dgPedidos.TabIndex = 186
        '
        'cNPedido
        '
        Me.cNPedido.HeaderText = "NPedido"
        Me.cNPedido.Name = "cNPedido"
        '
        'cFechaEntrega
        '
        Me.cFechaEntrega.HeaderText = "Entrega"
        Me.cFechaEntrega.Name = "cFechaEntrega"
        '
        'dlgSeleccionarTipoDocumentoGenerar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(352, 361)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgSeleccionarTipoDocumentoGenerar"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tipo de Documento a Generar"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbPedido.ResumeLayout(False)
        Me.gbPedido.PerformLayout()
        CType(Me.dgPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents rbPedido As System.Windows.Forms.RadioButton
    Friend WithEvents rbOrden As System.Windows.Forms.RadioButton
    Friend WithEvents CachedlistadoEntradasSalidas1 As GestionComercial.CachedlistadoEntradasSalidas
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dgPedidos As System.Windows.Forms.DataGridView
    Friend WithEvents cNPedido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaEntrega As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gbPedido As System.Windows.Forms.GroupBox
    Friend WithEvents rbPedidoExistente As System.Windows.Forms.RadioButton
    Friend WithEvents rbNuevoPedido As System.Windows.Forms.RadioButton
End Class
