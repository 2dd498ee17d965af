<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgFiltroProveedores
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgFiltroProveedores))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbOrden = New System.Windows.Forms.ComboBox
        Me.lbProvincia = New System.Windows.Forms.Label
        Me.lbPais = New System.Windows.Forms.Label
        Me.lbPoblacion = New System.Windows.Forms.Label
        Me.chPoblacion = New System.Windows.Forms.CheckBox
        Me.txtNombre = New System.Windows.Forms.TextBox
        Me.chNombre = New System.Windows.Forms.CheckBox
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.txtPais = New System.Windows.Forms.TextBox
        Me.txtProvincia = New System.Windows.Forms.TextBox
        Me.txtPoblacion = New System.Windows.Forms.TextBox
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtPoblacion)
        Me.GroupBox2.Controls.Add(Me.txtProvincia)
        Me.GroupBox2.Controls.Add(Me.txtPais)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.cbOrden)
        Me.GroupBox2.Controls.Add(Me.lbProvincia)
        Me.GroupBox2.Controls.Add(Me.lbPais)
        Me.GroupBox2.Controls.Add(Me.lbPoblacion)
        Me.GroupBox2.Controls.Add(Me.chPoblacion)
        Me.GroupBox2.Controls.Add(Me.txtNombre)
        Me.GroupBox2.Controls.Add(Me.chNombre)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(6, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(656, 131)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filtro"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(389, 101)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 195
        Me.Label1.Text = "Ordenar Por :"
        '
        'cbOrden
        '
        Me.cbOrden.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOrden.FormattingEnabled = True
        Me.cbOrden.Items.AddRange(New Object() {"Código", "Nombre"})
        Me.cbOrden.Location = New System.Drawing.Point(481, 98)
        Me.cbOrden.Name = "cbOrden"
        Me.cbOrden.Size = New System.Drawing.Size(149, 21)
        Me.cbOrden.TabIndex = 194
        '
        'lbProvincia
        '
        Me.lbProvincia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProvincia.Location = New System.Drawing.Point(326, 47)
        Me.lbProvincia.Name = "lbProvincia"
        Me.lbProvincia.Size = New System.Drawing.Size(71, 15)
        Me.lbProvincia.TabIndex = 191
        Me.lbProvincia.Text = "Provincia:"
        Me.lbProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbProvincia.Visible = False
        '
        'lbPais
        '
        Me.lbPais.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPais.Location = New System.Drawing.Point(98, 47)
        Me.lbPais.Name = "lbPais"
        Me.lbPais.Size = New System.Drawing.Size(34, 15)
        Me.lbPais.TabIndex = 192
        Me.lbPais.Text = "País"
        Me.lbPais.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbPais.Visible = False
        '
        'lbPoblacion
        '
        Me.lbPoblacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPoblacion.Location = New System.Drawing.Point(69, 73)
        Me.lbPoblacion.Name = "lbPoblacion"
        Me.lbPoblacion.Size = New System.Drawing.Size(63, 15)
        Me.lbPoblacion.TabIndex = 193
        Me.lbPoblacion.Text = "Población"
        Me.lbPoblacion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbPoblacion.Visible = False
        '
        'chPoblacion
        '
        Me.chPoblacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chPoblacion.Location = New System.Drawing.Point(21, 47)
        Me.chPoblacion.Name = "chPoblacion"
        Me.chPoblacion.Size = New System.Drawing.Size(82, 15)
        Me.chPoblacion.TabIndex = 182
        Me.chPoblacion.Text = "Población"
        '
        'txtNombre
        '
        Me.txtNombre.Location = New System.Drawing.Point(134, 17)
        Me.txtNombre.MaxLength = 150
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(496, 21)
        Me.txtNombre.TabIndex = 178
        Me.txtNombre.Visible = False
        '
        'chNombre
        '
        Me.chNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chNombre.Location = New System.Drawing.Point(21, 20)
        Me.chNombre.Name = "chNombre"
        Me.chNombre.Size = New System.Drawing.Size(99, 15)
        Me.chNombre.TabIndex = 0
        Me.chNombre.Text = "Nombre"
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(525, 139)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(111, 36)
        Me.btnAceptar.TabIndex = 182
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(409, 139)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(103, 36)
        Me.btnCancelar.TabIndex = 183
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'txtPais
        '
        Me.txtPais.Location = New System.Drawing.Point(134, 44)
        Me.txtPais.MaxLength = 150
        Me.txtPais.Name = "txtPais"
        Me.txtPais.Size = New System.Drawing.Size(194, 21)
        Me.txtPais.TabIndex = 196
        Me.txtPais.Visible = False
        '
        'txtProvincia
        '
        Me.txtProvincia.Location = New System.Drawing.Point(403, 44)
        Me.txtProvincia.MaxLength = 150
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.Size = New System.Drawing.Size(227, 21)
        Me.txtProvincia.TabIndex = 197
        Me.txtProvincia.Visible = False
        '
        'txtPoblacion
        '
        Me.txtPoblacion.Location = New System.Drawing.Point(134, 71)
        Me.txtPoblacion.MaxLength = 150
        Me.txtPoblacion.Name = "txtPoblacion"
        Me.txtPoblacion.Size = New System.Drawing.Size(496, 21)
        Me.txtPoblacion.TabIndex = 198
        Me.txtPoblacion.Visible = False
        '
        'dlgFiltroProveedores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(667, 187)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "dlgFiltroProveedores"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Imprimir Proveedores"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chNombre As System.Windows.Forms.CheckBox
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents chPoblacion As System.Windows.Forms.CheckBox
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents lbProvincia As System.Windows.Forms.Label
    Friend WithEvents lbPais As System.Windows.Forms.Label
    Friend WithEvents lbPoblacion As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbOrden As System.Windows.Forms.ComboBox
    Friend WithEvents txtPoblacion As System.Windows.Forms.TextBox
    Friend WithEvents txtProvincia As System.Windows.Forms.TextBox
    Friend WithEvents txtPais As System.Windows.Forms.TextBox
End Class
