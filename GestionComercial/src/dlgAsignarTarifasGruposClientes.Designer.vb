<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgAsignarTarifasGruposClientes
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
        Me.lbTarifa = New System.Windows.Forms.Label()
        Me.cbTarifa = New System.Windows.Forms.ComboBox()
        Me.dgClientes = New System.Windows.Forms.DataGridView()
        Me.cSeleccion = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cNCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cActual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnTodos = New System.Windows.Forms.Button()
        Me.btnNinguno = New System.Windows.Forms.Button()
        Me.btnAsignar = New System.Windows.Forms.Button()
        Me.btnCerrar = New System.Windows.Forms.Button()
        CType(Me.dgClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbTarifa
        '
        Me.lbTarifa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTarifa.Location = New System.Drawing.Point(8, 10)
        Me.lbTarifa.Name = "lbTarifa"
        Me.lbTarifa.Size = New System.Drawing.Size(120, 21)
        Me.lbTarifa.Text = "Tarifa :"
        Me.lbTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbTarifa
        '
        Me.cbTarifa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTarifa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTarifa.Location = New System.Drawing.Point(132, 10)
        Me.cbTarifa.Name = "cbTarifa"
        Me.cbTarifa.Size = New System.Drawing.Size(320, 21)
        '
        'dgClientes
        '
        Me.dgClientes.AllowUserToAddRows = False
        Me.dgClientes.AllowUserToDeleteRows = False
        Me.dgClientes.BackgroundColor = System.Drawing.Color.White
        Me.dgClientes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgClientes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cSeleccion, Me.cNCliente, Me.cNombre, Me.cActual})
        Me.dgClientes.Location = New System.Drawing.Point(8, 40)
        Me.dgClientes.MultiSelect = False
        Me.dgClientes.Name = "dgClientes"
        Me.dgClientes.ReadOnly = True
        Me.dgClientes.RowHeadersVisible = False
        Me.dgClientes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgClientes.Size = New System.Drawing.Size(624, 380)
        Me.dgClientes.ReadOnly = False
        '
        'cSeleccion
        '
        Me.cSeleccion.HeaderText = ""
        Me.cSeleccion.Name = "cSeleccion"
        Me.cSeleccion.ReadOnly = True
        Me.cSeleccion.Width = 30
        Me.cSeleccion.ReadOnly = False
        '
        'cNCliente
        '
        Me.cNCliente.DataPropertyName = "NCliente"
        Me.cNCliente.HeaderText = "Cliente"
        Me.cNCliente.Name = "cNCliente"
        Me.cNCliente.ReadOnly = True
        Me.cNCliente.Width = 80
        '
        'cNombre
        '
        Me.cNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cNombre.DataPropertyName = "Nombre"
        Me.cNombre.HeaderText = "Nombre"
        Me.cNombre.Name = "cNombre"
        Me.cNombre.ReadOnly = True
        '
        'cActual
        '
        Me.cActual.DataPropertyName = "Actual"
        Me.cActual.HeaderText = "Actual"
        Me.cActual.Name = "cActual"
        Me.cActual.ReadOnly = True
        Me.cActual.Width = 140
        '
        'btnTodos
        '
        Me.btnTodos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTodos.Location = New System.Drawing.Point(8, 430)
        Me.btnTodos.Name = "btnTodos"
        Me.btnTodos.Size = New System.Drawing.Size(89, 27)
        Me.btnTodos.Text = "Todos"
        '
        'btnNinguno
        '
        Me.btnNinguno.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNinguno.Location = New System.Drawing.Point(103, 430)
        Me.btnNinguno.Name = "btnNinguno"
        Me.btnNinguno.Size = New System.Drawing.Size(89, 27)
        Me.btnNinguno.Text = "Ninguno"
        '
        'btnAsignar
        '
        Me.btnAsignar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAsignar.Location = New System.Drawing.Point(450, 430)
        Me.btnAsignar.Name = "btnAsignar"
        Me.btnAsignar.Size = New System.Drawing.Size(89, 27)
        Me.btnAsignar.Text = "Asignar"
        '
        'btnCerrar
        '
        Me.btnCerrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrar.Location = New System.Drawing.Point(545, 430)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(89, 27)
        Me.btnCerrar.Text = "Cerrar"
        '
        'dlgAsignarTarifasGruposClientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 470)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCerrar)
        Me.Controls.Add(Me.btnAsignar)
        Me.Controls.Add(Me.btnNinguno)
        Me.Controls.Add(Me.btnTodos)
        Me.Controls.Add(Me.dgClientes)
        Me.Controls.Add(Me.cbTarifa)
        Me.Controls.Add(Me.lbTarifa)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgAsignarTarifasGruposClientes"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Asignar a Clientes"
        CType(Me.dgClientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbTarifa As System.Windows.Forms.Label
    Friend WithEvents cbTarifa As System.Windows.Forms.ComboBox
    Friend WithEvents dgClientes As System.Windows.Forms.DataGridView
    Friend WithEvents cSeleccion As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cNCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cActual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnTodos As System.Windows.Forms.Button
    Friend WithEvents btnNinguno As System.Windows.Forms.Button
    Friend WithEvents btnAsignar As System.Windows.Forms.Button
    Friend WithEvents btnCerrar As System.Windows.Forms.Button
End Class
