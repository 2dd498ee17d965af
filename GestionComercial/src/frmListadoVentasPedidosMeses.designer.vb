<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListadoVentasPedidosMeses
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListadoVentasPedidosMeses))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton
        Me.btnImprimirHoja = New System.Windows.Forms.ToolStripButton
        Me.Tabla = New System.Windows.Forms.DataGridView
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SeleccionarTodoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopiarSelecciónToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.frFiltro = New System.Windows.Forms.GroupBox
        Me.ckVerObjetivos = New System.Windows.Forms.CheckBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.udAño = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbDetalle = New System.Windows.Forms.ComboBox
        Me.cbSerie = New System.Windows.Forms.ComboBox
        Me.btnFiltrar = New System.Windows.Forms.Button
        Me.chRepresentante = New System.Windows.Forms.CheckBox
        Me.btnBuscarRepresentante = New System.Windows.Forms.Button
        Me.txtRepresentante = New System.Windows.Forms.TextBox
        Me.btnBuscarCliente = New System.Windows.Forms.Button
        Me.ckSerie = New System.Windows.Forms.CheckBox
        Me.txtCliente = New System.Windows.Forms.TextBox
        Me.chCliente = New System.Windows.Forms.CheckBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tpTabla = New System.Windows.Forms.TabPage
        Me.rbFechaPedido = New System.Windows.Forms.RadioButton
        Me.rbFechaEntrega = New System.Windows.Forms.RadioButton
        Me.ToolStrip1.SuspendLayout()
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.frFiltro.SuspendLayout()
        CType(Me.udAño, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.tpTabla.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnImprimir, Me.btnImprimirHoja})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1016, 25)
        Me.ToolStrip1.TabIndex = 6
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
        'btnImprimirHoja
        '
        Me.btnImprimirHoja.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimirHoja.Image = CType(resources.GetObject("btnImprimirHoja.Image"), System.Drawing.Image)
        Me.btnImprimirHoja.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimirHoja.Name = "btnImprimirHoja"
        Me.btnImprimirHoja.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimirHoja.ToolTipText = "Imprimir Listado por Hojas"
        Me.btnImprimirHoja.Visible = False
        '
        'Tabla
        '
        Me.Tabla.AllowUserToAddRows = False
        Me.Tabla.AllowUserToDeleteRows = False
        Me.Tabla.AllowUserToResizeRows = False
        Me.Tabla.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.Tabla.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Tabla.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Location = New System.Drawing.Point(3, 3)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.ReadOnly = True
        Me.Tabla.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Tabla.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Tabla.Size = New System.Drawing.Size(1002, 381)
        Me.Tabla.TabIndex = 171
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeleccionarTodoToolStripMenuItem, Me.CopiarSelecciónToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(166, 48)
        '
        'SeleccionarTodoToolStripMenuItem
        '
        Me.SeleccionarTodoToolStripMenuItem.Image = CType(resources.GetObject("SeleccionarTodoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SeleccionarTodoToolStripMenuItem.Name = "SeleccionarTodoToolStripMenuItem"
        Me.SeleccionarTodoToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.SeleccionarTodoToolStripMenuItem.Text = "Seleccionar Todo"
        '
        'CopiarSelecciónToolStripMenuItem
        '
        Me.CopiarSelecciónToolStripMenuItem.Image = CType(resources.GetObject("CopiarSelecciónToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopiarSelecciónToolStripMenuItem.Name = "CopiarSelecciónToolStripMenuItem"
        Me.CopiarSelecciónToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.CopiarSelecciónToolStripMenuItem.Text = "Copiar Selección"
        '
        'frFiltro
        '
        Me.frFiltro.Controls.Add(Me.rbFechaEntrega)
        Me.frFiltro.Controls.Add(Me.rbFechaPedido)
        Me.frFiltro.Controls.Add(Me.ckVerObjetivos)
        Me.frFiltro.Controls.Add(Me.Label23)
        Me.frFiltro.Controls.Add(Me.udAño)
        Me.frFiltro.Controls.Add(Me.Label4)
        Me.frFiltro.Controls.Add(Me.cbDetalle)
        Me.frFiltro.Controls.Add(Me.cbSerie)
        Me.frFiltro.Controls.Add(Me.btnFiltrar)
        Me.frFiltro.Controls.Add(Me.chRepresentante)
        Me.frFiltro.Controls.Add(Me.btnBuscarRepresentante)
        Me.frFiltro.Controls.Add(Me.txtRepresentante)
        Me.frFiltro.Controls.Add(Me.btnBuscarCliente)
        Me.frFiltro.Controls.Add(Me.ckSerie)
        Me.frFiltro.Controls.Add(Me.txtCliente)
        Me.frFiltro.Controls.Add(Me.chCliente)
        Me.frFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.frFiltro.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.frFiltro.Location = New System.Drawing.Point(0, 25)
        Me.frFiltro.Name = "frFiltro"
        Me.frFiltro.Size = New System.Drawing.Size(1016, 126)
        Me.frFiltro.TabIndex = 169
        Me.frFiltro.TabStop = False
        Me.frFiltro.Text = "Filtro"
        '
        'ckVerObjetivos
        '
        Me.ckVerObjetivos.AutoSize = True
        Me.ckVerObjetivos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckVerObjetivos.Location = New System.Drawing.Point(272, 97)
        Me.ckVerObjetivos.Name = "ckVerObjetivos"
        Me.ckVerObjetivos.Size = New System.Drawing.Size(226, 17)
        Me.ckVerObjetivos.TabIndex = 321
        Me.ckVerObjetivos.Text = "Ver Objetivos de Ventas Asociados"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(82, 22)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(34, 13)
        Me.Label23.TabIndex = 320
        Me.Label23.Text = "Año:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'udAño
        '
        Me.udAño.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udAño.Location = New System.Drawing.Point(122, 20)
        Me.udAño.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.udAño.Name = "udAño"
        Me.udAño.Size = New System.Drawing.Size(57, 21)
        Me.udAño.TabIndex = 319
        Me.udAño.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(32, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 15)
        Me.Label4.TabIndex = 318
        Me.Label4.Text = "Detallado por:"
        '
        'cbDetalle
        '
        Me.cbDetalle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDetalle.FormattingEnabled = True
        Me.cbDetalle.Items.AddRange(New Object() {"Familia", "Cliente", "Representante", "Marca", "Categoría"})
        Me.cbDetalle.Location = New System.Drawing.Point(122, 95)
        Me.cbDetalle.Name = "cbDetalle"
        Me.cbDetalle.Size = New System.Drawing.Size(138, 21)
        Me.cbDetalle.TabIndex = 317
        '
        'cbSerie
        '
        Me.cbSerie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSerie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSerie.Location = New System.Drawing.Point(740, 19)
        Me.cbSerie.Name = "cbSerie"
        Me.cbSerie.Size = New System.Drawing.Size(45, 21)
        Me.cbSerie.TabIndex = 301
        Me.cbSerie.Visible = False
        '
        'btnFiltrar
        '
        Me.btnFiltrar.BackColor = System.Drawing.Color.White
        Me.btnFiltrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Image = CType(resources.GetObject("btnFiltrar.Image"), System.Drawing.Image)
        Me.btnFiltrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrar.Location = New System.Drawing.Point(747, 95)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(124, 25)
        Me.btnFiltrar.TabIndex = 152
        Me.btnFiltrar.TabStop = False
        Me.btnFiltrar.Text = "Generar Lista"
        Me.btnFiltrar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFiltrar.UseVisualStyleBackColor = False
        '
        'chRepresentante
        '
        Me.chRepresentante.AutoSize = True
        Me.chRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chRepresentante.Location = New System.Drawing.Point(10, 71)
        Me.chRepresentante.Name = "chRepresentante"
        Me.chRepresentante.Size = New System.Drawing.Size(109, 17)
        Me.chRepresentante.TabIndex = 171
        Me.chRepresentante.Text = "Representante"
        '
        'btnBuscarRepresentante
        '
        Me.btnBuscarRepresentante.BackColor = System.Drawing.Color.White
        Me.btnBuscarRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarRepresentante.Image = CType(resources.GetObject("btnBuscarRepresentante.Image"), System.Drawing.Image)
        Me.btnBuscarRepresentante.Location = New System.Drawing.Point(840, 68)
        Me.btnBuscarRepresentante.Name = "btnBuscarRepresentante"
        Me.btnBuscarRepresentante.Size = New System.Drawing.Size(31, 24)
        Me.btnBuscarRepresentante.TabIndex = 170
        Me.btnBuscarRepresentante.UseVisualStyleBackColor = False
        Me.btnBuscarRepresentante.Visible = False
        '
        'txtRepresentante
        '
        Me.txtRepresentante.Location = New System.Drawing.Point(122, 70)
        Me.txtRepresentante.MaxLength = 150
        Me.txtRepresentante.Name = "txtRepresentante"
        Me.txtRepresentante.Size = New System.Drawing.Size(710, 21)
        Me.txtRepresentante.TabIndex = 169
        Me.txtRepresentante.Visible = False
        '
        'btnBuscarCliente
        '
        Me.btnBuscarCliente.BackColor = System.Drawing.Color.White
        Me.btnBuscarCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCliente.Image = CType(resources.GetObject("btnBuscarCliente.Image"), System.Drawing.Image)
        Me.btnBuscarCliente.Location = New System.Drawing.Point(840, 43)
        Me.btnBuscarCliente.Name = "btnBuscarCliente"
        Me.btnBuscarCliente.Size = New System.Drawing.Size(31, 24)
        Me.btnBuscarCliente.TabIndex = 157
        Me.btnBuscarCliente.UseVisualStyleBackColor = False
        Me.btnBuscarCliente.Visible = False
        '
        'ckSerie
        '
        Me.ckSerie.AutoSize = True
        Me.ckSerie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckSerie.Location = New System.Drawing.Point(678, 21)
        Me.ckSerie.Name = "ckSerie"
        Me.ckSerie.Size = New System.Drawing.Size(56, 17)
        Me.ckSerie.TabIndex = 159
        Me.ckSerie.Text = "Serie"
        '
        'txtCliente
        '
        Me.txtCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCliente.Location = New System.Drawing.Point(122, 45)
        Me.txtCliente.MaxLength = 150
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(710, 21)
        Me.txtCliente.TabIndex = 153
        Me.txtCliente.Visible = False
        '
        'chCliente
        '
        Me.chCliente.AutoSize = True
        Me.chCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCliente.Location = New System.Drawing.Point(10, 48)
        Me.chCliente.Name = "chCliente"
        Me.chCliente.Size = New System.Drawing.Size(66, 17)
        Me.chCliente.TabIndex = 152
        Me.chCliente.Text = "Cliente"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpTabla)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 151)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1016, 413)
        Me.TabControl1.TabIndex = 172
        '
        'tpTabla
        '
        Me.tpTabla.Controls.Add(Me.Tabla)
        Me.tpTabla.Location = New System.Drawing.Point(4, 22)
        Me.tpTabla.Name = "tpTabla"
        Me.tpTabla.Padding = New System.Windows.Forms.Padding(3)
        Me.tpTabla.Size = New System.Drawing.Size(1008, 387)
        Me.tpTabla.TabIndex = 0
        Me.tpTabla.Text = "Tabla Resultado"
        Me.tpTabla.UseVisualStyleBackColor = True
        '
        'rbFechaPedido
        '
        Me.rbFechaPedido.AutoSize = True
        Me.rbFechaPedido.Checked = True
        Me.rbFechaPedido.Location = New System.Drawing.Point(209, 20)
        Me.rbFechaPedido.Name = "rbFechaPedido"
        Me.rbFechaPedido.Size = New System.Drawing.Size(188, 17)
        Me.rbFechaPedido.TabIndex = 322
        Me.rbFechaPedido.TabStop = True
        Me.rbFechaPedido.Text = "Mostrar por Fecha de Pedido"
        Me.rbFechaPedido.UseVisualStyleBackColor = True
        '
        'rbFechaEntrega
        '
        Me.rbFechaEntrega.AutoSize = True
        Me.rbFechaEntrega.Location = New System.Drawing.Point(409, 20)
        Me.rbFechaEntrega.Name = "rbFechaEntrega"
        Me.rbFechaEntrega.Size = New System.Drawing.Size(194, 17)
        Me.rbFechaEntrega.TabIndex = 323
        Me.rbFechaEntrega.Text = "Mostrar por Fecha de Entrega"
        Me.rbFechaEntrega.UseVisualStyleBackColor = True
        '
        'frmListadoVentasPedidosMeses
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 564)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.frFiltro)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmListadoVentasPedidosMeses"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Listado de Ventas Anual (Pedidos)"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.frFiltro.ResumeLayout(False)
        Me.frFiltro.PerformLayout()
        CType(Me.udAño, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.tpTabla.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tabla As System.Windows.Forms.DataGridView
    Friend WithEvents frFiltro As System.Windows.Forms.GroupBox
    Friend WithEvents btnFiltrar As System.Windows.Forms.Button
    Friend WithEvents chRepresentante As System.Windows.Forms.CheckBox
    Friend WithEvents btnBuscarRepresentante As System.Windows.Forms.Button
    Friend WithEvents txtRepresentante As System.Windows.Forms.TextBox
    Friend WithEvents btnBuscarCliente As System.Windows.Forms.Button
    Friend WithEvents ckSerie As System.Windows.Forms.CheckBox
    Friend WithEvents txtCliente As System.Windows.Forms.TextBox
    Friend WithEvents chCliente As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpTabla As System.Windows.Forms.TabPage
    Friend WithEvents cbSerie As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbDetalle As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents udAño As System.Windows.Forms.NumericUpDown
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SeleccionarTodoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopiarSelecciónToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ckVerObjetivos As System.Windows.Forms.CheckBox
    Friend WithEvents btnImprimirHoja As System.Windows.Forms.ToolStripButton
    Friend WithEvents rbFechaEntrega As System.Windows.Forms.RadioButton
    Friend WithEvents rbFechaPedido As System.Windows.Forms.RadioButton
End Class
