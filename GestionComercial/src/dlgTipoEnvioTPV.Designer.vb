<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgTipoEnvioTPV
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgTipoEnvioTPV))
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.rbTodos = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnBuscarBD = New System.Windows.Forms.Button
        Me.btnBuscarServidor = New System.Windows.Forms.Button
        Me.txtBaseDatos = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtContraseña = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtServidor = New System.Windows.Forms.TextBox
        Me.txtUsuario = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.pTarifa = New System.Windows.Forms.Panel
        Me.Label16 = New System.Windows.Forms.Label
        Me.btnBuscarTarifa = New System.Windows.Forms.Button
        Me.lbTarifa = New System.Windows.Forms.Label
        Me.lbRefTarifa = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.pTarifa.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(514, 235)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 5
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(423, 235)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 6
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbTodos
        '
        Me.rbTodos.AutoSize = True
        Me.rbTodos.Checked = True
        Me.rbTodos.Location = New System.Drawing.Point(12, 12)
        Me.rbTodos.Name = "rbTodos"
        Me.rbTodos.Size = New System.Drawing.Size(172, 17)
        Me.rbTodos.TabIndex = 8
        Me.rbTodos.TabStop = True
        Me.rbTodos.Text = "Enviar Todos los Artículos"
        Me.rbTodos.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnBuscarBD)
        Me.GroupBox1.Controls.Add(Me.btnBuscarServidor)
        Me.GroupBox1.Controls.Add(Me.txtBaseDatos)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtContraseña)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtServidor)
        Me.GroupBox1.Controls.Add(Me.txtUsuario)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 104)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(477, 125)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Datos para la configuración del servidor"
        '
        'btnBuscarBD
        '
        Me.btnBuscarBD.Image = CType(resources.GetObject("btnBuscarBD.Image"), System.Drawing.Image)
        Me.btnBuscarBD.Location = New System.Drawing.Point(434, 44)
        Me.btnBuscarBD.Name = "btnBuscarBD"
        Me.btnBuscarBD.Size = New System.Drawing.Size(30, 21)
        Me.btnBuscarBD.TabIndex = 26
        '
        'btnBuscarServidor
        '
        Me.btnBuscarServidor.Image = CType(resources.GetObject("btnBuscarServidor.Image"), System.Drawing.Image)
        Me.btnBuscarServidor.Location = New System.Drawing.Point(434, 20)
        Me.btnBuscarServidor.Name = "btnBuscarServidor"
        Me.btnBuscarServidor.Size = New System.Drawing.Size(30, 21)
        Me.btnBuscarServidor.TabIndex = 25
        '
        'txtBaseDatos
        '
        Me.txtBaseDatos.Location = New System.Drawing.Point(140, 44)
        Me.txtBaseDatos.MaxLength = 30
        Me.txtBaseDatos.Name = "txtBaseDatos"
        Me.txtBaseDatos.Size = New System.Drawing.Size(291, 21)
        Me.txtBaseDatos.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(41, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 15)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Base de Datos:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtContraseña
        '
        Me.txtContraseña.Location = New System.Drawing.Point(140, 95)
        Me.txtContraseña.MaxLength = 20
        Me.txtContraseña.Name = "txtContraseña"
        Me.txtContraseña.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtContraseña.Size = New System.Drawing.Size(291, 21)
        Me.txtContraseña.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Location = New System.Drawing.Point(59, 98)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 15)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Contraseña:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtServidor
        '
        Me.txtServidor.Location = New System.Drawing.Point(140, 20)
        Me.txtServidor.MaxLength = 30
        Me.txtServidor.Name = "txtServidor"
        Me.txtServidor.Size = New System.Drawing.Size(291, 21)
        Me.txtServidor.TabIndex = 0
        '
        'txtUsuario
        '
        Me.txtUsuario.Location = New System.Drawing.Point(140, 71)
        Me.txtUsuario.MaxLength = 20
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Size = New System.Drawing.Size(291, 21)
        Me.txtUsuario.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(41, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 15)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Servidor SQL:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Location = New System.Drawing.Point(68, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 15)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Usuario:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pTarifa
        '
        Me.pTarifa.Controls.Add(Me.Label16)
        Me.pTarifa.Controls.Add(Me.btnBuscarTarifa)
        Me.pTarifa.Controls.Add(Me.lbTarifa)
        Me.pTarifa.Controls.Add(Me.lbRefTarifa)
        Me.pTarifa.Location = New System.Drawing.Point(12, 35)
        Me.pTarifa.Name = "pTarifa"
        Me.pTarifa.Size = New System.Drawing.Size(587, 63)
        Me.pTarifa.TabIndex = 271
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(4, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(92, 13)
        Me.Label16.TabIndex = 192
        Me.Label16.Text = "Tarifa Costes :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnBuscarTarifa
        '
        Me.btnBuscarTarifa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarTarifa.Image = CType(resources.GetObject("btnBuscarTarifa.Image"), System.Drawing.Image)
        Me.btnBuscarTarifa.Location = New System.Drawing.Point(519, 28)
        Me.btnBuscarTarifa.Name = "btnBuscarTarifa"
        Me.btnBuscarTarifa.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarTarifa.TabIndex = 259
        Me.btnBuscarTarifa.TabStop = False
        '
        'lbTarifa
        '
        Me.lbTarifa.BackColor = System.Drawing.SystemColors.Info
        Me.lbTarifa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTarifa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTarifa.Location = New System.Drawing.Point(7, 28)
        Me.lbTarifa.Name = "lbTarifa"
        Me.lbTarifa.Size = New System.Drawing.Size(506, 21)
        Me.lbTarifa.TabIndex = 262
        Me.lbTarifa.Text = "<NINGUNA>"
        Me.lbTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbRefTarifa
        '
        Me.lbRefTarifa.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefTarifa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefTarifa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefTarifa.Location = New System.Drawing.Point(102, 4)
        Me.lbRefTarifa.Name = "lbRefTarifa"
        Me.lbRefTarifa.Size = New System.Drawing.Size(102, 21)
        Me.lbRefTarifa.TabIndex = 263
        Me.lbRefTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dlgTipoEnvioTPV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(616, 274)
        Me.ControlBox = False
        Me.Controls.Add(Me.pTarifa)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.rbTodos)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "dlgTipoEnvioTPV"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tipo Envio al TPV"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pTarifa.ResumeLayout(False)
        Me.pTarifa.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents rbTodos As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnBuscarBD As System.Windows.Forms.Button
    Friend WithEvents btnBuscarServidor As System.Windows.Forms.Button
    Friend WithEvents txtBaseDatos As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtContraseña As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtServidor As System.Windows.Forms.TextBox
    Friend WithEvents txtUsuario As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pTarifa As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnBuscarTarifa As System.Windows.Forms.Button
    Friend WithEvents lbTarifa As System.Windows.Forms.Label
    Friend WithEvents lbRefTarifa As System.Windows.Forms.Label
End Class
