<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgGenerarRemesa
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents btnEntidades As System.Windows.Forms.Button
    Friend WithEvents txtNEntidad As System.Windows.Forms.TextBox
    Friend WithEvents btnBuscarEntidad As System.Windows.Forms.Button
    Friend WithEvents lbEntidad As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents op19 As System.Windows.Forms.RadioButton
    Friend WithEvents op58 As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtNRemesa As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgGenerarRemesa))
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pNorma68 = New System.Windows.Forms.Panel
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.pNorma19 = New System.Windows.Forms.Panel
        Me.op58 = New System.Windows.Forms.RadioButton
        Me.op19 = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtNRemesa = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnEntidades = New System.Windows.Forms.Button
        Me.txtNEntidad = New System.Windows.Forms.TextBox
        Me.btnBuscarEntidad = New System.Windows.Forms.Button
        Me.lbEntidad = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.pNorma68.SuspendLayout()
        Me.pNorma19.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(592, 128)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 1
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
        Me.btnCancelar.Location = New System.Drawing.Point(496, 128)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'Imagenes
        '
        Me.Imagenes.ImageStream = CType(resources.GetObject("Imagenes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Imagenes.TransparentColor = System.Drawing.Color.Transparent
        Me.Imagenes.Images.SetKeyName(0, "")
        Me.Imagenes.Images.SetKeyName(1, "")
        Me.Imagenes.Images.SetKeyName(2, "")
        Me.Imagenes.Images.SetKeyName(3, "")
        Me.Imagenes.Images.SetKeyName(4, "")
        Me.Imagenes.Images.SetKeyName(5, "")
        Me.Imagenes.Images.SetKeyName(6, "")
        Me.Imagenes.Images.SetKeyName(7, "")
        Me.Imagenes.Images.SetKeyName(8, "")
        Me.Imagenes.Images.SetKeyName(9, "")
        Me.Imagenes.Images.SetKeyName(10, "")
        Me.Imagenes.Images.SetKeyName(11, "")
        Me.Imagenes.Images.SetKeyName(12, "")
        Me.Imagenes.Images.SetKeyName(13, "")
        Me.Imagenes.Images.SetKeyName(14, "")
        Me.Imagenes.Images.SetKeyName(15, "")
        Me.Imagenes.Images.SetKeyName(16, "")
        Me.Imagenes.Images.SetKeyName(17, "")
        Me.Imagenes.Images.SetKeyName(18, "")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pNorma68)
        Me.GroupBox1.Controls.Add(Me.pNorma19)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtNRemesa)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btnEntidades)
        Me.GroupBox1.Controls.Add(Me.txtNEntidad)
        Me.GroupBox1.Controls.Add(Me.btnBuscarEntidad)
        Me.GroupBox1.Controls.Add(Me.lbEntidad)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(668, 119)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'pNorma68
        '
        Me.pNorma68.Controls.Add(Me.RadioButton2)
        Me.pNorma68.Location = New System.Drawing.Point(35, 43)
        Me.pNorma68.Name = "pNorma68"
        Me.pNorma68.Size = New System.Drawing.Size(481, 45)
        Me.pNorma68.TabIndex = 175
        Me.pNorma68.Visible = False
        '
        'RadioButton2
        '
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(109, 5)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(100, 16)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Norma 68"
        '
        'pNorma19
        '
        Me.pNorma19.Controls.Add(Me.op58)
        Me.pNorma19.Controls.Add(Me.op19)
        Me.pNorma19.Location = New System.Drawing.Point(35, 43)
        Me.pNorma19.Name = "pNorma19"
        Me.pNorma19.Size = New System.Drawing.Size(481, 45)
        Me.pNorma19.TabIndex = 174
        '
        'op58
        '
        Me.op58.Location = New System.Drawing.Point(109, 25)
        Me.op58.Name = "op58"
        Me.op58.Size = New System.Drawing.Size(100, 16)
        Me.op58.TabIndex = 3
        Me.op58.Text = "Norma 58"
        '
        'op19
        '
        Me.op19.Checked = True
        Me.op19.Location = New System.Drawing.Point(109, 5)
        Me.op19.Name = "op19"
        Me.op19.Size = New System.Drawing.Size(100, 16)
        Me.op19.TabIndex = 2
        Me.op19.TabStop = True
        Me.op19.Text = "Norma 19"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(32, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 15)
        Me.Label2.TabIndex = 173
        Me.Label2.Text = "Nº Remesa:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNRemesa
        '
        Me.txtNRemesa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNRemesa.Location = New System.Drawing.Point(144, 88)
        Me.txtNRemesa.MaxLength = 10
        Me.txtNRemesa.Name = "txtNRemesa"
        Me.txtNRemesa.Size = New System.Drawing.Size(100, 21)
        Me.txtNRemesa.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(32, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Tipo de remesa:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnEntidades
        '
        Me.btnEntidades.BackColor = System.Drawing.Color.White
        Me.btnEntidades.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEntidades.Image = CType(resources.GetObject("btnEntidades.Image"), System.Drawing.Image)
        Me.btnEntidades.Location = New System.Drawing.Point(632, 20)
        Me.btnEntidades.Name = "btnEntidades"
        Me.btnEntidades.Size = New System.Drawing.Size(27, 21)
        Me.btnEntidades.TabIndex = 169
        Me.btnEntidades.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnEntidades, "Ir a la pantalla de cuentas bancarias")
        Me.btnEntidades.UseVisualStyleBackColor = False
        '
        'txtNEntidad
        '
        Me.txtNEntidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNEntidad.Location = New System.Drawing.Point(144, 20)
        Me.txtNEntidad.MaxLength = 5
        Me.txtNEntidad.Name = "txtNEntidad"
        Me.txtNEntidad.Size = New System.Drawing.Size(32, 21)
        Me.txtNEntidad.TabIndex = 0
        '
        'btnBuscarEntidad
        '
        Me.btnBuscarEntidad.BackColor = System.Drawing.Color.White
        Me.btnBuscarEntidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarEntidad.ImageIndex = 3
        Me.btnBuscarEntidad.ImageList = Me.Imagenes
        Me.btnBuscarEntidad.Location = New System.Drawing.Point(600, 20)
        Me.btnBuscarEntidad.Name = "btnBuscarEntidad"
        Me.btnBuscarEntidad.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarEntidad.TabIndex = 168
        Me.btnBuscarEntidad.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnBuscarEntidad, "Buscar cuenta bancaria")
        Me.btnBuscarEntidad.UseVisualStyleBackColor = False
        '
        'lbEntidad
        '
        Me.lbEntidad.BackColor = System.Drawing.SystemColors.Info
        Me.lbEntidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbEntidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEntidad.Location = New System.Drawing.Point(180, 20)
        Me.lbEntidad.Name = "lbEntidad"
        Me.lbEntidad.Size = New System.Drawing.Size(416, 21)
        Me.lbEntidad.TabIndex = 171
        Me.lbEntidad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(4, 24)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(136, 15)
        Me.Label24.TabIndex = 170
        Me.Label24.Text = "Cuenta bancaria:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dlgGenerarRemesa
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(682, 160)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgGenerarRemesa"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Generación de remesa"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pNorma68.ResumeLayout(False)
        Me.pNorma19.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pNorma68 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents pNorma19 As System.Windows.Forms.Panel
End Class
