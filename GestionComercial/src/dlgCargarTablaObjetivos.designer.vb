<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgCargarTablaObjetivos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgCargarTablaObjetivos))
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.rbVentasAño = New System.Windows.Forms.RadioButton
        Me.rbObjetivos = New System.Windows.Forms.RadioButton
        Me.CachedlistadoEntradasSalidas1 = New GestionComercial.CachedlistadoEntradasSalidas
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnBuscarObjetivos = New System.Windows.Forms.Button
        Me.lbNombre = New System.Windows.Forms.Label
        Me.lbReferencia = New System.Windows.Forms.Label
        Me.udAño = New System.Windows.Forms.NumericUpDown
        Me.GroupBox1.SuspendLayout()
        CType(Me.udAño, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(232, 168)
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
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(323, 168)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 183
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'rbVentasAño
        '
        Me.rbVentasAño.AutoSize = True
        Me.rbVentasAño.Checked = True
        Me.rbVentasAño.Location = New System.Drawing.Point(11, 20)
        Me.rbVentasAño.Name = "rbVentasAño"
        Me.rbVentasAño.Size = New System.Drawing.Size(111, 17)
        Me.rbVentasAño.TabIndex = 184
        Me.rbVentasAño.TabStop = True
        Me.rbVentasAño.Text = "Ventas del Año"
        Me.rbVentasAño.UseVisualStyleBackColor = True
        '
        'rbObjetivos
        '
        Me.rbObjetivos.AutoSize = True
        Me.rbObjetivos.Location = New System.Drawing.Point(11, 74)
        Me.rbObjetivos.Name = "rbObjetivos"
        Me.rbObjetivos.Size = New System.Drawing.Size(161, 17)
        Me.rbObjetivos.TabIndex = 185
        Me.rbObjetivos.Text = "Otra Tabla de Objetivos"
        Me.rbObjetivos.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnBuscarObjetivos)
        Me.GroupBox1.Controls.Add(Me.lbNombre)
        Me.GroupBox1.Controls.Add(Me.lbReferencia)
        Me.GroupBox1.Controls.Add(Me.udAño)
        Me.GroupBox1.Controls.Add(Me.rbObjetivos)
        Me.GroupBox1.Controls.Add(Me.rbVentasAño)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(616, 150)
        Me.GroupBox1.TabIndex = 189
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Cargar Objetivos Desde"
        '
        'btnBuscarObjetivos
        '
        Me.btnBuscarObjetivos.BackColor = System.Drawing.Color.White
        Me.btnBuscarObjetivos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarObjetivos.Image = CType(resources.GetObject("btnBuscarObjetivos.Image"), System.Drawing.Image)
        Me.btnBuscarObjetivos.Location = New System.Drawing.Point(579, 93)
        Me.btnBuscarObjetivos.Name = "btnBuscarObjetivos"
        Me.btnBuscarObjetivos.Size = New System.Drawing.Size(31, 24)
        Me.btnBuscarObjetivos.TabIndex = 325
        Me.btnBuscarObjetivos.UseVisualStyleBackColor = False
        '
        'lbNombre
        '
        Me.lbNombre.BackColor = System.Drawing.Color.LightYellow
        Me.lbNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNombre.Location = New System.Drawing.Point(143, 94)
        Me.lbNombre.Name = "lbNombre"
        Me.lbNombre.Size = New System.Drawing.Size(430, 23)
        Me.lbNombre.TabIndex = 324
        Me.lbNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbReferencia
        '
        Me.lbReferencia.BackColor = System.Drawing.Color.LightYellow
        Me.lbReferencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbReferencia.Location = New System.Drawing.Point(65, 94)
        Me.lbReferencia.Name = "lbReferencia"
        Me.lbReferencia.Size = New System.Drawing.Size(72, 23)
        Me.lbReferencia.TabIndex = 323
        Me.lbReferencia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'udAño
        '
        Me.udAño.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udAño.Location = New System.Drawing.Point(65, 43)
        Me.udAño.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.udAño.Name = "udAño"
        Me.udAño.Size = New System.Drawing.Size(57, 21)
        Me.udAño.TabIndex = 321
        Me.udAño.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dlgCargarTablaObjetivos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 209)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgCargarTablaObjetivos"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Cargar Objetivos Desde"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.udAño, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents rbVentasAño As System.Windows.Forms.RadioButton
    Friend WithEvents rbObjetivos As System.Windows.Forms.RadioButton
    Friend WithEvents CachedlistadoEntradasSalidas1 As GestionComercial.CachedlistadoEntradasSalidas
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents udAño As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbNombre As System.Windows.Forms.Label
    Friend WithEvents lbReferencia As System.Windows.Forms.Label
    Friend WithEvents btnBuscarObjetivos As System.Windows.Forms.Button
End Class
