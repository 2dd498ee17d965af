<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgConfigRecepcionCorreos
    Inherits System.Windows.Forms.Form

    'Descartar替代以Dispose以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgConfigRecepcionCorreos))
    Me.gbDatosCorreo = New System.Windows.Forms.GroupBox()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.txtPuertoPOP3 = New System.Windows.Forms.TextBox()
    Me.lbDirEnvio = New System.Windows.Forms.Label()
    Me.txtDireccionEnvio = New System.Windows.Forms.TextBox()
    Me.lbAsuntoDef = New System.Windows.Forms.Label()
    Me.txtAsunto = New System.Windows.Forms.TextBox()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.txtPuertoSMTP = New System.Windows.Forms.TextBox()
    Me.chRequerirAutentificacion = New System.Windows.Forms.CheckBox()
    Me.chHabilitarSSL = New System.Windows.Forms.CheckBox()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.txtDireccion = New System.Windows.Forms.TextBox()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.txtContraseña = New System.Windows.Forms.TextBox()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.txtUsuario = New System.Windows.Forms.TextBox()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.txtSMTP = New System.Windows.Forms.TextBox()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.txtPop3 = New System.Windows.Forms.TextBox()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.btnAceptar = New System.Windows.Forms.Button()
    Me.btnCancelar = New System.Windows.Forms.Button()
    Me.chActivar = New System.Windows.Forms.CheckBox()
    Me.txtTSondeo = New System.Windows.Forms.TextBox()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.gbComprobacion = New System.Windows.Forms.GroupBox()
    Me.gbDatosCorreo.SuspendLayout
    Me.gbComprobacion.SuspendLayout
    Me.SuspendLayout
    '
    'gbDatosCorreo
    '
    Me.gbDatosCorreo.Controls.Add(Me.Label6)
    Me.gbDatosCorreo.Controls.Add(Me.txtPuertoPOP3)
    Me.gbDatosCorreo.Controls.Add(Me.lbDirEnvio)
    Me.gbDatosCorreo.Controls.Add(Me.txtDireccionEnvio)
    Me.gbDatosCorreo.Controls.Add(Me.lbAsuntoDef)
    Me.gbDatosCorreo.Controls.Add(Me.txtAsunto)
    Me.gbDatosCorreo.Controls.Add(Me.Label5)
    Me.gbDatosCorreo.Controls.Add(Me.txtPuertoSMTP)
    Me.gbDatosCorreo.Controls.Add(Me.chRequerirAutentificacion)
    Me.gbDatosCorreo.Controls.Add(Me.chHabilitarSSL)
    Me.gbDatosCorreo.Controls.Add(Me.Label7)
    Me.gbDatosCorreo.Controls.Add(Me.txtDireccion)
    Me.gbDatosCorreo.Controls.Add(Me.Label3)
    Me.gbDatosCorreo.Controls.Add(Me.txtContraseña)
    Me.gbDatosCorreo.Controls.Add(Me.Label4)
    Me.gbDatosCorreo.Controls.Add(Me.txtUsuario)
    Me.gbDatosCorreo.Controls.Add(Me.Label2)
    Me.gbDatosCorreo.Controls.Add(Me.txtSMTP)
    Me.gbDatosCorreo.Controls.Add(Me.Label1)
    Me.gbDatosCorreo.Controls.Add(Me.txtPop3)
    Me.gbDatosCorreo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.gbDatosCorreo.Location = New System.Drawing.Point(17, 8)
    Me.gbDatosCorreo.Name = "gbDatosCorreo"
    Me.gbDatosCorreo.Size = New System.Drawing.Size(545, 249)
    Me.gbDatosCorreo.TabIndex = 1
    Me.gbDatosCorreo.TabStop = false
    Me.gbDatosCorreo.Text = "Datos de Configuración del Servicio de Correo"
    '
    'Label6
    '
    Me.Label6.AutoSize = true
    Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label6.Location = New System.Drawing.Point(382, 22)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(83, 13)
    Me.Label6.TabIndex = 19
    Me.Label6.Text = "Puerto POP3:"
    Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtPuertoPOP3
    '
    Me.txtPuertoPOP3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.txtPuertoPOP3.Location = New System.Drawing.Point(472, 19)
    Me.txtPuertoPOP3.MaxLength = 50
    Me.txtPuertoPOP3.Name = "txtPuertoPOP3"
    Me.txtPuertoPOP3.Size = New System.Drawing.Size(63, 21)
    Me.txtPuertoPOP3.TabIndex = 18
    '
    'lbDirEnvio
    '
    Me.lbDirEnvio.AutoSize = true
    Me.lbDirEnvio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.lbDirEnvio.Location = New System.Drawing.Point(17, 200)
    Me.lbDirEnvio.Name = "lbDirEnvio"
    Me.lbDirEnvio.Size = New System.Drawing.Size(118, 13)
    Me.lbDirEnvio.TabIndex = 15
    Me.lbDirEnvio.Text = "Direccion de Envío:"
    Me.lbDirEnvio.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtDireccionEnvio
    '
    Me.txtDireccionEnvio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.txtDireccionEnvio.Location = New System.Drawing.Point(141, 197)
    Me.txtDireccionEnvio.MaxLength = 200
    Me.txtDireccionEnvio.Name = "txtDireccionEnvio"
    Me.txtDireccionEnvio.Size = New System.Drawing.Size(394, 21)
    Me.txtDireccionEnvio.TabIndex = 8
    '
    'lbAsuntoDef
    '
    Me.lbAsuntoDef.AutoSize = true
    Me.lbAsuntoDef.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.lbAsuntoDef.Location = New System.Drawing.Point(13, 226)
    Me.lbAsuntoDef.Name = "lbAsuntoDef"
    Me.lbAsuntoDef.Size = New System.Drawing.Size(122, 13)
    Me.lbAsuntoDef.TabIndex = 16
    Me.lbAsuntoDef.Text = "Asunto por Defecto:"
    Me.lbAsuntoDef.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtAsunto
    '
    Me.txtAsunto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.txtAsunto.Location = New System.Drawing.Point(141, 223)
    Me.txtAsunto.MaxLength = 200
    Me.txtAsunto.Name = "txtAsunto"
    Me.txtAsunto.Size = New System.Drawing.Size(394, 21)
    Me.txtAsunto.TabIndex = 9
    '
    'Label5
    '
    Me.Label5.AutoSize = true
    Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label5.Location = New System.Drawing.Point(382, 49)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(84, 13)
    Me.Label5.TabIndex = 17
    Me.Label5.Text = "Puerto SMTP:"
    Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtPuertoSMTP
    '
    Me.txtPuertoSMTP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.txtPuertoSMTP.Location = New System.Drawing.Point(472, 46)
    Me.txtPuertoSMTP.MaxLength = 50
    Me.txtPuertoSMTP.Name = "txtPuertoSMTP"
    Me.txtPuertoSMTP.Size = New System.Drawing.Size(63, 21)
    Me.txtPuertoSMTP.TabIndex = 2
    '
    'chRequerirAutentificacion
    '
    Me.chRequerirAutentificacion.AutoSize = true
    Me.chRequerirAutentificacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.chRequerirAutentificacion.Location = New System.Drawing.Point(141, 174)
    Me.chRequerirAutentificacion.Name = "chRequerirAutentificacion"
    Me.chRequerirAutentificacion.Size = New System.Drawing.Size(162, 17)
    Me.chRequerirAutentificacion.TabIndex = 7
    Me.chRequerirAutentificacion.Text = "Requerir Autentificación"
    Me.chRequerirAutentificacion.UseVisualStyleBackColor = true
    '
    'chHabilitarSSL
    '
    Me.chHabilitarSSL.AutoSize = true
    Me.chHabilitarSSL.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.chHabilitarSSL.Location = New System.Drawing.Point(141, 151)
    Me.chHabilitarSSL.Name = "chHabilitarSSL"
    Me.chHabilitarSSL.Size = New System.Drawing.Size(99, 17)
    Me.chHabilitarSSL.TabIndex = 6
    Me.chHabilitarSSL.Text = "Habilitar SSL"
    Me.chHabilitarSSL.UseVisualStyleBackColor = true
    '
    'Label7
    '
    Me.Label7.AutoSize = true
    Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label7.Location = New System.Drawing.Point(8, 75)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(127, 13)
    Me.Label7.TabIndex = 12
    Me.Label7.Text = "Direccion de Correo:"
    Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtDireccion
    '
    Me.txtDireccion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.txtDireccion.Location = New System.Drawing.Point(141, 72)
    Me.txtDireccion.MaxLength = 200
    Me.txtDireccion.Name = "txtDireccion"
    Me.txtDireccion.Size = New System.Drawing.Size(394, 21)
    Me.txtDireccion.TabIndex = 3
    '
    'Label3
    '
    Me.Label3.AutoSize = true
    Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label3.Location = New System.Drawing.Point(57, 127)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(78, 13)
    Me.Label3.TabIndex = 14
    Me.Label3.Text = "Contraseña:"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtContraseña
    '
    Me.txtContraseña.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.txtContraseña.Location = New System.Drawing.Point(141, 124)
    Me.txtContraseña.MaxLength = 50
    Me.txtContraseña.Name = "txtContraseña"
    Me.txtContraseña.Size = New System.Drawing.Size(188, 21)
    Me.txtContraseña.TabIndex = 5
    Me.txtContraseña.UseSystemPasswordChar = true
    '
    'Label4
    '
    Me.Label4.AutoSize = true
    Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label4.Location = New System.Drawing.Point(80, 101)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(55, 13)
    Me.Label4.TabIndex = 13
    Me.Label4.Text = "Usuario:"
    Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtUsuario
    '
    Me.txtUsuario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.txtUsuario.Location = New System.Drawing.Point(141, 98)
    Me.txtUsuario.MaxLength = 200
    Me.txtUsuario.Name = "txtUsuario"
    Me.txtUsuario.Size = New System.Drawing.Size(394, 21)
    Me.txtUsuario.TabIndex = 4
    '
    'Label2
    '
    Me.Label2.AutoSize = true
    Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label2.Location = New System.Drawing.Point(39, 49)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(96, 13)
    Me.Label2.TabIndex = 11
    Me.Label2.Text = "Servidor SMTP:"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtSMTP
    '
    Me.txtSMTP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.txtSMTP.Location = New System.Drawing.Point(141, 46)
    Me.txtSMTP.MaxLength = 200
    Me.txtSMTP.Name = "txtSMTP"
    Me.txtSMTP.Size = New System.Drawing.Size(235, 21)
    Me.txtSMTP.TabIndex = 1
    '
    'Label1
    '
    Me.Label1.AutoSize = true
    Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label1.Location = New System.Drawing.Point(40, 23)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(95, 13)
    Me.Label1.TabIndex = 10
    Me.Label1.Text = "Servidor POP3:"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtPop3
    '
    Me.txtPop3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.txtPop3.Location = New System.Drawing.Point(141, 20)
    Me.txtPop3.MaxLength = 200
    Me.txtPop3.Name = "txtPop3"
    Me.txtPop3.Size = New System.Drawing.Size(235, 21)
    Me.txtPop3.TabIndex = 0
    '
    'Label8
    '
    Me.Label8.AutoSize = true
    Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label8.Location = New System.Drawing.Point(17, 31)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(203, 13)
    Me.Label8.TabIndex = 0
    Me.Label8.Text = "Ver si Hay Mensajes Nuevos Cada"
    '
    'btnAceptar
    '
    Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"),System.Drawing.Image)
    Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnAceptar.Location = New System.Drawing.Point(386, 354)
    Me.btnAceptar.Name = "btnAceptar"
    Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
    Me.btnAceptar.TabIndex = 3
    Me.btnAceptar.Text = "&Aceptar"
    Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'btnCancelar
    '
    Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"),System.Drawing.Image)
    Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnCancelar.Location = New System.Drawing.Point(477, 354)
    Me.btnCancelar.Name = "btnCancelar"
    Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
    Me.btnCancelar.TabIndex = 4
    Me.btnCancelar.Text = "&Cancelar"
    Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'chActivar
    '
    Me.chActivar.AutoSize = true
    Me.chActivar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.chActivar.Location = New System.Drawing.Point(19, 263)
    Me.chActivar.Name = "chActivar"
    Me.chActivar.Size = New System.Drawing.Size(238, 17)
    Me.chActivar.TabIndex = 0
    Me.chActivar.Text = "Activar Recepción Correo Electrónico"
    Me.chActivar.UseVisualStyleBackColor = true
    '
    'txtTSondeo
    '
    Me.txtTSondeo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.txtTSondeo.Location = New System.Drawing.Point(226, 28)
    Me.txtTSondeo.MaxLength = 2
    Me.txtTSondeo.Name = "txtTSondeo"
    Me.txtTSondeo.Size = New System.Drawing.Size(43, 21)
    Me.txtTSondeo.TabIndex = 1
    '
    'Label9
    '
    Me.Label9.AutoSize = true
    Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label9.Location = New System.Drawing.Point(275, 31)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(50, 13)
    Me.Label9.TabIndex = 2
    Me.Label9.Text = "Minutos"
    '
    'gbComprobacion
    '
    Me.gbComprobacion.Controls.Add(Me.Label8)
    Me.gbComprobacion.Controls.Add(Me.txtTSondeo)
    Me.gbComprobacion.Controls.Add(Me.Label9)
    Me.gbComprobacion.Enabled = false
    Me.gbComprobacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.gbComprobacion.Location = New System.Drawing.Point(17, 284)
    Me.gbComprobacion.Name = "gbComprobacion"
    Me.gbComprobacion.Size = New System.Drawing.Size(545, 65)
    Me.gbComprobacion.TabIndex = 2
    Me.gbComprobacion.TabStop = false
    Me.gbComprobacion.Text = "Comprobacion automática"
    '
    'dlgConfigRecepcionCorreos
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(570, 386)
    Me.ControlBox = false
    Me.Controls.Add(Me.gbComprobacion)
    Me.Controls.Add(Me.chActivar)
    Me.Controls.Add(Me.gbDatosCorreo)
    Me.Controls.Add(Me.btnAceptar)
    Me.Controls.Add(Me.btnCancelar)
    Me.Cursor = System.Windows.Forms.Cursors.Default
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.KeyPreview = true
    Me.MaximizeBox = false
    Me.MinimizeBox = false
    Me.Name = "dlgConfigRecepcionCorreos"
    Me.Padding = New System.Windows.Forms.Padding(5)
    Me.ShowInTaskbar = false
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Configuración de Correo para Sincronizacion de PDA y Portátiles"
    Me.gbDatosCorreo.ResumeLayout(false)
    Me.gbDatosCorreo.PerformLayout
    Me.gbComprobacion.ResumeLayout(false)
    Me.gbComprobacion.PerformLayout
    Me.ResumeLayout(false)
    Me.PerformLayout

End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents gbDatosCorreo As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSMTP As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPop3 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtContraseña As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtUsuario As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtDireccion As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chActivar As System.Windows.Forms.CheckBox
    Friend WithEvents chRequerirAutentificacion As System.Windows.Forms.CheckBox
    Friend WithEvents chHabilitarSSL As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPuertoSMTP As System.Windows.Forms.TextBox
    Friend WithEvents txtTSondeo As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents gbComprobacion As System.Windows.Forms.GroupBox
    Friend WithEvents lbDirEnvio As System.Windows.Forms.Label
    Friend WithEvents txtDireccionEnvio As System.Windows.Forms.TextBox
    Friend WithEvents lbAsuntoDef As System.Windows.Forms.Label
    Friend WithEvents txtAsunto As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPuertoPOP3 As System.Windows.Forms.TextBox
End Class
