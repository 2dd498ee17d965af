<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgImportarPedidosPDA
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgImportarPedidosPDA))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.TablaPDAs = New System.Windows.Forms.DataGridView
        Me.TablaPedidos = New System.Windows.Forms.DataGridView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbSerie = New System.Windows.Forms.ComboBox
        Me.btnSeleccionarTodo2 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnSeleccionarTodo1 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnClientes = New System.Windows.Forms.Button
        Me.cSeleccion = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cNPDATerminales = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cRepresentante = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cHistorial = New System.Windows.Forms.DataGridViewButtonColumn
        Me.cNRepresentante = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cSeleccion2 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cNPDAPedidos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNPedido = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cFecha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNCliente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCliente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cAsignarCliente = New System.Windows.Forms.DataGridViewButtonColumn
        Me.cMostrar = New System.Windows.Forms.DataGridViewButtonColumn
        Me.cEliminar = New System.Windows.Forms.DataGridViewButtonColumn
        Me.cPedidoWeb = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.TablaPDAs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TablaPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(645, 529)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(154, 30)
        Me.btnAceptar.TabIndex = 3
        Me.btnAceptar.Text = "Importar Pedidos"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(805, 529)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(89, 30)
        Me.btnCancelar.TabIndex = 4
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'TablaPDAs
        '
        Me.TablaPDAs.AllowUserToAddRows = False
        Me.TablaPDAs.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.AliceBlue
        Me.TablaPDAs.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.TablaPDAs.BackgroundColor = System.Drawing.Color.White
        Me.TablaPDAs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TablaPDAs.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cSeleccion, Me.cNPDATerminales, Me.cDescripcion, Me.cRepresentante, Me.cHistorial, Me.cNRepresentante})
        Me.TablaPDAs.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TablaPDAs.Location = New System.Drawing.Point(0, 35)
        Me.TablaPDAs.Name = "TablaPDAs"
        Me.TablaPDAs.RowHeadersVisible = False
        Me.TablaPDAs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TablaPDAs.Size = New System.Drawing.Size(879, 145)
        Me.TablaPDAs.TabIndex = 5
        '
        'TablaPedidos
        '
        Me.TablaPedidos.AllowUserToAddRows = False
        Me.TablaPedidos.AllowUserToDeleteRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.AliceBlue
        Me.TablaPedidos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.TablaPedidos.BackgroundColor = System.Drawing.Color.White
        Me.TablaPedidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TablaPedidos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cSeleccion2, Me.cNPDAPedidos, Me.cNPedido, Me.cFecha, Me.cNCliente, Me.cCliente, Me.cAsignarCliente, Me.cMostrar, Me.cEliminar, Me.cPedidoWeb})
        Me.TablaPedidos.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TablaPedidos.Location = New System.Drawing.Point(0, 36)
        Me.TablaPedidos.Name = "TablaPedidos"
        Me.TablaPedidos.RowHeadersVisible = False
        Me.TablaPedidos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TablaPedidos.Size = New System.Drawing.Size(879, 252)
        Me.TablaPedidos.TabIndex = 6
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 218)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(885, 308)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Pedidos a Importar"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cbSerie)
        Me.Panel1.Controls.Add(Me.btnSeleccionarTodo2)
        Me.Panel1.Controls.Add(Me.TablaPedidos)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(3, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(879, 288)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(283, 13)
        Me.Label1.TabIndex = 206
        Me.Label1.Text = "Serie en la que se importarán los pedidos:"
        '
        'cbSerie
        '
        Me.cbSerie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSerie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSerie.Location = New System.Drawing.Point(292, 6)
        Me.cbSerie.Name = "cbSerie"
        Me.cbSerie.Size = New System.Drawing.Size(45, 21)
        Me.cbSerie.TabIndex = 205
        '
        'btnSeleccionarTodo2
        '
        Me.btnSeleccionarTodo2.BackColor = System.Drawing.Color.White
        Me.btnSeleccionarTodo2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeleccionarTodo2.Image = CType(resources.GetObject("btnSeleccionarTodo2.Image"), System.Drawing.Image)
        Me.btnSeleccionarTodo2.Location = New System.Drawing.Point(846, 3)
        Me.btnSeleccionarTodo2.Name = "btnSeleccionarTodo2"
        Me.btnSeleccionarTodo2.Size = New System.Drawing.Size(30, 30)
        Me.btnSeleccionarTodo2.TabIndex = 9
        Me.btnSeleccionarTodo2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnSeleccionarTodo2, "Seleccionar Todo")
        Me.btnSeleccionarTodo2.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(885, 200)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Lista de PDA's"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnSeleccionarTodo1)
        Me.Panel2.Controls.Add(Me.TablaPDAs)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(3, 17)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(879, 180)
        Me.Panel2.TabIndex = 0
        '
        'btnSeleccionarTodo1
        '
        Me.btnSeleccionarTodo1.BackColor = System.Drawing.Color.White
        Me.btnSeleccionarTodo1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeleccionarTodo1.Image = CType(resources.GetObject("btnSeleccionarTodo1.Image"), System.Drawing.Image)
        Me.btnSeleccionarTodo1.Location = New System.Drawing.Point(846, 3)
        Me.btnSeleccionarTodo1.Name = "btnSeleccionarTodo1"
        Me.btnSeleccionarTodo1.Size = New System.Drawing.Size(30, 30)
        Me.btnSeleccionarTodo1.TabIndex = 8
        Me.btnSeleccionarTodo1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnSeleccionarTodo1, "Seleccionar Todo")
        Me.btnSeleccionarTodo1.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Código"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Nombre"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 510
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Cód. PDA"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 85
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Fecha"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 85
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle7.NullValue = "Mostrar"
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn5.HeaderText = "Cliente"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 450
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle8.NullValue = "Eliminar"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn6.HeaderText = "Nombre"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 550
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "PDA"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 45
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Nombre"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 640
        '
        'btnClientes
        '
        Me.btnClientes.BackColor = System.Drawing.Color.White
        Me.btnClientes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClientes.Image = CType(resources.GetObject("btnClientes.Image"), System.Drawing.Image)
        Me.btnClientes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClientes.Location = New System.Drawing.Point(15, 529)
        Me.btnClientes.Name = "btnClientes"
        Me.btnClientes.Size = New System.Drawing.Size(117, 30)
        Me.btnClientes.TabIndex = 207
        Me.btnClientes.TabStop = False
        Me.btnClientes.Text = "Crear Cliente"
        Me.btnClientes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClientes.UseVisualStyleBackColor = False
        '
        'cSeleccion
        '
        Me.cSeleccion.HeaderText = ""
        Me.cSeleccion.Name = "cSeleccion"
        Me.cSeleccion.Width = 30
        '
        'cNPDATerminales
        '
        Me.cNPDATerminales.HeaderText = "PDA"
        Me.cNPDATerminales.Name = "cNPDATerminales"
        Me.cNPDATerminales.ReadOnly = True
        Me.cNPDATerminales.Width = 45
        '
        'cDescripcion
        '
        Me.cDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cDescripcion.HeaderText = "Nombre"
        Me.cDescripcion.Name = "cDescripcion"
        Me.cDescripcion.ReadOnly = True
        '
        'cRepresentante
        '
        Me.cRepresentante.HeaderText = "Representante"
        Me.cRepresentante.Name = "cRepresentante"
        Me.cRepresentante.Width = 270
        '
        'cHistorial
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.NullValue = "Historial"
        Me.cHistorial.DefaultCellStyle = DataGridViewCellStyle3
        Me.cHistorial.HeaderText = "Historial"
        Me.cHistorial.Name = "cHistorial"
        Me.cHistorial.Width = 70
        '
        'cNRepresentante
        '
        Me.cNRepresentante.HeaderText = "NRepresentante"
        Me.cNRepresentante.Name = "cNRepresentante"
        Me.cNRepresentante.Visible = False
        '
        'cSeleccion2
        '
        Me.cSeleccion2.HeaderText = ""
        Me.cSeleccion2.Name = "cSeleccion2"
        Me.cSeleccion2.Width = 30
        '
        'cNPDAPedidos
        '
        Me.cNPDAPedidos.HeaderText = "PDA"
        Me.cNPDAPedidos.Name = "cNPDAPedidos"
        Me.cNPDAPedidos.Width = 45
        '
        'cNPedido
        '
        Me.cNPedido.HeaderText = "Nº Pedido"
        Me.cNPedido.Name = "cNPedido"
        '
        'cFecha
        '
        Me.cFecha.HeaderText = "Fecha"
        Me.cFecha.Name = "cFecha"
        '
        'cNCliente
        '
        Me.cNCliente.HeaderText = "NCliente"
        Me.cNCliente.Name = "cNCliente"
        Me.cNCliente.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cNCliente.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNCliente.Visible = False
        '
        'cCliente
        '
        Me.cCliente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cCliente.HeaderText = "Cliente"
        Me.cCliente.Name = "cCliente"
        Me.cCliente.ReadOnly = True
        '
        'cAsignarCliente
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.NullValue = "Asignar Cliente"
        Me.cAsignarCliente.DefaultCellStyle = DataGridViewCellStyle4
        Me.cAsignarCliente.HeaderText = ""
        Me.cAsignarCliente.Name = "cAsignarCliente"
        Me.cAsignarCliente.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cAsignarCliente.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cAsignarCliente.Width = 130
        '
        'cMostrar
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.NullValue = "Mostrar"
        Me.cMostrar.DefaultCellStyle = DataGridViewCellStyle5
        Me.cMostrar.HeaderText = "Mostrar"
        Me.cMostrar.Name = "cMostrar"
        Me.cMostrar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cMostrar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cMostrar.Width = 70
        '
        'cEliminar
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.NullValue = "Eliminar"
        Me.cEliminar.DefaultCellStyle = DataGridViewCellStyle6
        Me.cEliminar.HeaderText = "Eliminar"
        Me.cEliminar.Name = "cEliminar"
        Me.cEliminar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cEliminar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cEliminar.Width = 70
        '
        'cPedidoWeb
        '
        Me.cPedidoWeb.HeaderText = "PedidoWeb"
        Me.cPedidoWeb.Name = "cPedidoWeb"
        Me.cPedidoWeb.Visible = False
        '
        'dlgImportarPedidosPDA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(904, 565)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnClientes)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgImportarPedidosPDA"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Importación Pedidos desde PDA's"
        CType(Me.TablaPDAs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TablaPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents TablaPDAs As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TablaPedidos As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnSeleccionarTodo2 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnSeleccionarTodo1 As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbSerie As System.Windows.Forms.ComboBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnClientes As System.Windows.Forms.Button
    Friend WithEvents cSeleccion As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cNPDATerminales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cRepresentante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cHistorial As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cNRepresentante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cSeleccion2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cNPDAPedidos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNPedido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAsignarCliente As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cMostrar As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cEliminar As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cPedidoWeb As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
