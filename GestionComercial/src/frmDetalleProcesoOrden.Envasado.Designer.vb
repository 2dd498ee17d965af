Partial Class frmDetalleProcesoOrden
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDetalleProcesoOrden))
        'btnImprimirEnvase2
        '
        Me.btnImprimirEnvase2.Image = CType(resources.GetObject("btnImprimirEnvase2.Image"), System.Drawing.Image)
        Me.btnImprimirEnvase2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImprimirEnvase2.Location = New System.Drawing.Point(1, 127)
        Me.btnImprimirEnvase2.Margin = New System.Windows.Forms.Padding(1)
        Me.btnImprimirEnvase2.Name = "btnImprimirEnvase2"
        Me.btnImprimirEnvase2.Size = New System.Drawing.Size(210, 40)
        Me.btnImprimirEnvase2.TabIndex = 370
        Me.btnImprimirEnvase2.Text = "Imprimir Envase"
        Me.btnImprimirEnvase2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImprimirEnvase2.UseVisualStyleBackColor = True
        Me.btnImprimirEnvase2.Visible = False
        '
        'btnImprimirUnidadesEnvasado2
        '
        Me.btnImprimirUnidadesEnvasado2.Enabled = False
        Me.btnImprimirUnidadesEnvasado2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimirUnidadesEnvasado2.Image = CType(resources.GetObject("btnImprimirUnidadesEnvasado2.Image"), System.Drawing.Image)
        Me.btnImprimirUnidadesEnvasado2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImprimirUnidadesEnvasado2.Location = New System.Drawing.Point(1, 169)
        Me.btnImprimirUnidadesEnvasado2.Margin = New System.Windows.Forms.Padding(1)
        Me.btnImprimirUnidadesEnvasado2.Name = "btnImprimirUnidadesEnvasado2"
        Me.btnImprimirUnidadesEnvasado2.Size = New System.Drawing.Size(210, 40)
        Me.btnImprimirUnidadesEnvasado2.TabIndex = 372
        Me.btnImprimirUnidadesEnvasado2.Text = "Impr. Unidades"
        Me.btnImprimirUnidadesEnvasado2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImprimirUnidadesEnvasado2.UseVisualStyleBackColor = True
        Me.btnImprimirUnidadesEnvasado2.Visible = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.btnEliminarEnvase2)
        Me.Panel5.Controls.Add(Me.btnCambiarUnidadesEnvase2)
        Me.Panel5.Controls.Add(Me.Label27)
        Me.Panel5.Controls.Add(Me.lbTipoEnvase2)
        Me.Panel5.Controls.Add(Me.lbTipoEnvasado2)
        Me.Panel5.Controls.Add(Me.Label24)
        Me.Panel5.Controls.Add(Me.lbCantidadAutomaticaEnvase2)
        Me.Panel5.Controls.Add(Me.lbEnvaseActual2)
        Me.Panel5.Controls.Add(Me.lbCada2)
        Me.Panel5.Controls.Add(Me.lbTipoEnvaseAutomatico2)
        Me.Panel5.Controls.Add(Me.btnCambiarEnvase2)
        Me.Panel5.Controls.Add(Me.btnCerrarEnvase2)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 30)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(213, 195)
        Me.Panel5.TabIndex = 372
        '
        'btnEliminarEnvase2
        '
        Me.btnEliminarEnvase2.Enabled = False
        Me.btnEliminarEnvase2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarEnvase2.Image = CType(resources.GetObject("btnEliminarEnvase2.Image"), System.Drawing.Image)
        Me.btnEliminarEnvase2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEliminarEnvase2.Location = New System.Drawing.Point(141, 153)
        Me.btnEliminarEnvase2.Name = "btnEliminarEnvase2"
        Me.btnEliminarEnvase2.Size = New System.Drawing.Size(70, 40)
        Me.btnEliminarEnvase2.TabIndex = 371
        Me.btnEliminarEnvase2.Text = "Elimin. Env."
        Me.btnEliminarEnvase2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEliminarEnvase2.UseVisualStyleBackColor = True
        '
        'btnCambiarUnidadesEnvase2
        '
        Me.btnCambiarUnidadesEnvase2.Enabled = False
        Me.btnCambiarUnidadesEnvase2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambiarUnidadesEnvase2.Image = CType(resources.GetObject("btnCambiarUnidadesEnvase2.Image"), System.Drawing.Image)
        Me.btnCambiarUnidadesEnvase2.Location = New System.Drawing.Point(168, 78)
        Me.btnCambiarUnidadesEnvase2.Name = "btnCambiarUnidadesEnvase2"
        Me.btnCambiarUnidadesEnvase2.Size = New System.Drawing.Size(42, 28)
        Me.btnCambiarUnidadesEnvase2.TabIndex = 370
        Me.btnCambiarUnidadesEnvase2.UseVisualStyleBackColor = True
        Me.btnCambiarUnidadesEnvase2.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(-2, 1)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(84, 16)
        Me.Label27.TabIndex = 344
        Me.Label27.Text = "Tipo Envase"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTipoEnvase2
        '
        Me.lbTipoEnvase2.BackColor = System.Drawing.Color.LightYellow
        Me.lbTipoEnvase2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTipoEnvase2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTipoEnvase2.Location = New System.Drawing.Point(2, 18)
        Me.lbTipoEnvase2.Margin = New System.Windows.Forms.Padding(0)
        Me.lbTipoEnvase2.Name = "lbTipoEnvase2"
        Me.lbTipoEnvase2.Size = New System.Drawing.Size(208, 28)
        Me.lbTipoEnvase2.TabIndex = 345
        Me.lbTipoEnvase2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbTipoEnvasado2
        '
        Me.lbTipoEnvasado2.BackColor = System.Drawing.Color.LightYellow
        Me.lbTipoEnvasado2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTipoEnvasado2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTipoEnvasado2.Location = New System.Drawing.Point(2, 48)
        Me.lbTipoEnvasado2.Margin = New System.Windows.Forms.Padding(0)
        Me.lbTipoEnvasado2.Name = "lbTipoEnvasado2"
        Me.lbTipoEnvasado2.Size = New System.Drawing.Size(208, 28)
        Me.lbTipoEnvasado2.TabIndex = 346
        Me.lbTipoEnvasado2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(-1, 108)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(70, 43)
        Me.Label24.TabIndex = 347
        Me.Label24.Text = "Envase Actual"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbCantidadAutomaticaEnvase2
        '
        Me.lbCantidadAutomaticaEnvase2.BackColor = System.Drawing.Color.LightYellow
        Me.lbCantidadAutomaticaEnvase2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCantidadAutomaticaEnvase2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCantidadAutomaticaEnvase2.Location = New System.Drawing.Point(37, 78)
        Me.lbCantidadAutomaticaEnvase2.Margin = New System.Windows.Forms.Padding(0)
        Me.lbCantidadAutomaticaEnvase2.Name = "lbCantidadAutomaticaEnvase2"
        Me.lbCantidadAutomaticaEnvase2.Size = New System.Drawing.Size(34, 28)
        Me.lbCantidadAutomaticaEnvase2.TabIndex = 355
        Me.lbCantidadAutomaticaEnvase2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbCantidadAutomaticaEnvase2.Visible = False
        '
        'lbEnvaseActual2
        '
        Me.lbEnvaseActual2.BackColor = System.Drawing.Color.LightYellow
        Me.lbEnvaseActual2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbEnvaseActual2.Font = New System.Drawing.Font("Tahoma", 24.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnvaseActual2.Location = New System.Drawing.Point(71, 108)
        Me.lbEnvaseActual2.Margin = New System.Windows.Forms.Padding(0)
        Me.lbEnvaseActual2.Name = "lbEnvaseActual2"
        Me.lbEnvaseActual2.Size = New System.Drawing.Size(139, 41)
        Me.lbEnvaseActual2.TabIndex = 348
        Me.lbEnvaseActual2.Text = "1"
        Me.lbEnvaseActual2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCada2
        '
        Me.lbCada2.AutoSize = True
        Me.lbCada2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCada2.Location = New System.Drawing.Point(0, 84)
        Me.lbCada2.Name = "lbCada2"
        Me.lbCada2.Size = New System.Drawing.Size(40, 16)
        Me.lbCada2.TabIndex = 354
        Me.lbCada2.Text = "Cada"
        Me.lbCada2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbCada2.Visible = False
        '
        'lbTipoEnvaseAutomatico2
        '
        Me.lbTipoEnvaseAutomatico2.BackColor = System.Drawing.Color.LightYellow
        Me.lbTipoEnvaseAutomatico2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTipoEnvaseAutomatico2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTipoEnvaseAutomatico2.Location = New System.Drawing.Point(71, 78)
        Me.lbTipoEnvaseAutomatico2.Margin = New System.Windows.Forms.Padding(0)
        Me.lbTipoEnvaseAutomatico2.Name = "lbTipoEnvaseAutomatico2"
        Me.lbTipoEnvaseAutomatico2.Size = New System.Drawing.Size(95, 28)
        Me.lbTipoEnvaseAutomatico2.TabIndex = 353
        Me.lbTipoEnvaseAutomatico2.Text = "Unidades"
        Me.lbTipoEnvaseAutomatico2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbTipoEnvaseAutomatico2.Visible = False
        '
        'btnCambiarEnvase2
        '
        Me.btnCambiarEnvase2.Enabled = False
        Me.btnCambiarEnvase2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambiarEnvase2.Image = CType(resources.GetObject("btnCambiarEnvase2.Image"), System.Drawing.Image)
        Me.btnCambiarEnvase2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCambiarEnvase2.Location = New System.Drawing.Point(1, 153)
        Me.btnCambiarEnvase2.Name = "btnCambiarEnvase2"
        Me.btnCambiarEnvase2.Size = New System.Drawing.Size(70, 40)
        Me.btnCambiarEnvase2.TabIndex = 350
        Me.btnCambiarEnvase2.Text = "Camb. Env."
        Me.btnCambiarEnvase2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCambiarEnvase2.UseVisualStyleBackColor = True
        Me.btnCambiarEnvase2.Visible = False
        '
        'btnCerrarEnvase2
        '
        Me.btnCerrarEnvase2.Enabled = False
        Me.btnCerrarEnvase2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrarEnvase2.Image = CType(resources.GetObject("btnCerrarEnvase2.Image"), System.Drawing.Image)
        Me.btnCerrarEnvase2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCerrarEnvase2.Location = New System.Drawing.Point(71, 153)
        Me.btnCerrarEnvase2.Name = "btnCerrarEnvase2"
        Me.btnCerrarEnvase2.Size = New System.Drawing.Size(70, 40)
        Me.btnCerrarEnvase2.TabIndex = 349
        Me.btnCerrarEnvase2.Text = "Cerrar Env."
        Me.btnCerrarEnvase2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCerrarEnvase2.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(0, 0)
        Me.Label19.Margin = New System.Windows.Forms.Padding(0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(213, 30)
        Me.Label19.TabIndex = 339
        Me.Label19.Text = "ENVASADO 2"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pEnvasado3
        '
        Me.pEnvasado3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.pEnvasado3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pEnvasado3.Controls.Add(Me.FlowLayoutPanel5)
        Me.pEnvasado3.Controls.Add(Me.Panel4)
        Me.pEnvasado3.Controls.Add(Me.Label20)
        Me.pEnvasado3.Dock = System.Windows.Forms.DockStyle.Left
        Me.pEnvasado3.Location = New System.Drawing.Point(788, 10)
        Me.pEnvasado3.Name = "pEnvasado3"
        Me.pEnvasado3.Size = New System.Drawing.Size(215, 479)
        Me.pEnvasado3.TabIndex = 328
        Me.pEnvasado3.Visible = False
        '
        'FlowLayoutPanel5
        '
        Me.FlowLayoutPanel5.Controls.Add(Me.btnValidarEnvase3)
        Me.FlowLayoutPanel5.Controls.Add(Me.btnCambioEstado3)
        Me.FlowLayoutPanel5.Controls.Add(Me.btnCambioEnvase3)
        Me.FlowLayoutPanel5.Controls.Add(Me.btnImprimirUnidadesEnvasado3)
        Me.FlowLayoutPanel5.Controls.Add(Me.btnImprimirEnvase3)
        Me.FlowLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FlowLayoutPanel5.Location = New System.Drawing.Point(0, 225)
        Me.FlowLayoutPanel5.Name = "FlowLayoutPanel5"
        Me.FlowLayoutPanel5.Size = New System.Drawing.Size(213, 219)
        Me.FlowLayoutPanel5.TabIndex = 372
        '
        'btnValidarEnvase3
        '
        Me.btnValidarEnvase3.Enabled = False
        Me.btnValidarEnvase3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValidarEnvase3.Image = CType(resources.GetObject("btnValidarEnvase3.Image"), System.Drawing.Image)
        Me.btnValidarEnvase3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnValidarEnvase3.Location = New System.Drawing.Point(1, 1)
        Me.btnValidarEnvase3.Margin = New System.Windows.Forms.Padding(1)
        Me.btnValidarEnvase3.Name = "btnValidarEnvase3"
        Me.btnValidarEnvase3.Size = New System.Drawing.Size(210, 40)
        Me.btnValidarEnvase3.TabIndex = 368
        Me.btnValidarEnvase3.Text = "Validar"
        Me.btnValidarEnvase3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnValidarEnvase3.UseVisualStyleBackColor = True
        '
        'btnCambioEstado3
        '
        Me.btnCambioEstado3.Enabled = False
        Me.btnCambioEstado3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambioEstado3.Image = CType(resources.GetObject("btnCambioEstado3.Image"), System.Drawing.Image)
        Me.btnCambioEstado3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCambioEstado3.Location = New System.Drawing.Point(1, 43)
        Me.btnCambioEstado3.Margin = New System.Windows.Forms.Padding(1)
        Me.btnCambioEstado3.Name = "btnCambioEstado3"
        Me.btnCambioEstado3.Size = New System.Drawing.Size(210, 40)
        Me.btnCambioEstado3.TabIndex = 373
        Me.btnCambioEstado3.Text = "Cambio Estado"
        Me.btnCambioEstado3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCambioEstado3.UseVisualStyleBackColor = True
        '
        'btnCambioEnvase3
        '
        Me.btnCambioEnvase3.Enabled = False
        Me.btnCambioEnvase3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambioEnvase3.Image = CType(resources.GetObject("btnCambioEnvase3.Image"), System.Drawing.Image)
        Me.btnCambioEnvase3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCambioEnvase3.Location = New System.Drawing.Point(1, 85)
        Me.btnCambioEnvase3.Margin = New System.Windows.Forms.Padding(1)
        Me.btnCambioEnvase3.Name = "btnCambioEnvase3"
        Me.btnCambioEnvase3.Size = New System.Drawing.Size(210, 40)
        Me.btnCambioEnvase3.TabIndex = 363
        Me.btnCambioEnvase3.Text = "Mover Unidades"
        Me.btnCambioEnvase3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCambioEnvase3.UseVisualStyleBackColor = True
        '
        'btnImprimirUnidadesEnvasado3
        '
        Me.btnImprimirUnidadesEnvasado3.Enabled = False
        Me.btnImprimirUnidadesEnvasado3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimirUnidadesEnvasado3.Image = CType(resources.GetObject("btnImprimirUnidadesEnvasado3.Image"), System.Drawing.Image)
        Me.btnImprimirUnidadesEnvasado3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImprimirUnidadesEnvasado3.Location = New System.Drawing.Point(1, 127)
        Me.btnImprimirUnidadesEnvasado3.Margin = New System.Windows.Forms.Padding(1)
        Me.btnImprimirUnidadesEnvasado3.Name = "btnImprimirUnidadesEnvasado3"
        Me.btnImprimirUnidadesEnvasado3.Size = New System.Drawing.Size(210, 40)
        Me.btnImprimirUnidadesEnvasado3.TabIndex = 371
        Me.btnImprimirUnidadesEnvasado3.Text = "Impr. Unidades"
        Me.btnImprimirUnidadesEnvasado3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImprimirUnidadesEnvasado3.UseVisualStyleBackColor = True
        Me.btnImprimirUnidadesEnvasado3.Visible = False
        '
        'btnImprimirEnvase3
        '
        Me.btnImprimirEnvase3.Enabled = False
        Me.btnImprimirEnvase3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimirEnvase3.Image = CType(resources.GetObject("btnImprimirEnvase3.Image"), System.Drawing.Image)
        Me.btnImprimirEnvase3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImprimirEnvase3.Location = New System.Drawing.Point(1, 169)
        Me.btnImprimirEnvase3.Margin = New System.Windows.Forms.Padding(1)
        Me.btnImprimirEnvase3.Name = "btnImprimirEnvase3"
        Me.btnImprimirEnvase3.Size = New System.Drawing.Size(210, 40)
        Me.btnImprimirEnvase3.TabIndex = 369
        Me.btnImprimirEnvase3.Text = "Imprimir Envase"
        Me.btnImprimirEnvase3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImprimirEnvase3.UseVisualStyleBackColor = True
        Me.btnImprimirEnvase3.Visible = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnEliminarEnvase3)
        Me.Panel4.Controls.Add(Me.btnCambiarUnidadesEnvase3)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.btnCerrarEnvase3)
        Me.Panel4.Controls.Add(Me.btnCambiarEnvase3)
        Me.Panel4.Controls.Add(Me.Label36)
        Me.Panel4.Controls.Add(Me.lbTipoEnvase3)
        Me.Panel4.Controls.Add(Me.lbTipoEnvasado3)
        Me.Panel4.Controls.Add(Me.lbCantidadAutomaticaEnvase3)
        Me.Panel4.Controls.Add(Me.lbEnvaseActual3)
        Me.Panel4.Controls.Add(Me.lbCada3)
        Me.Panel4.Controls.Add(Me.lbTipoEnvaseAutomatico3)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 30)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(213, 195)
        Me.Panel4.TabIndex = 371
        '
        'btnEliminarEnvase3
        '
        Me.btnEliminarEnvase3.Enabled = False
        Me.btnEliminarEnvase3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarEnvase3.Image = CType(resources.GetObject("btnEliminarEnvase3.Image"), System.Drawing.Image)
        Me.btnEliminarEnvase3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEliminarEnvase3.Location = New System.Drawing.Point(141, 153)
        Me.btnEliminarEnvase3.Name = "btnEliminarEnvase3"
        Me.btnEliminarEnvase3.Size = New System.Drawing.Size(70, 40)
        Me.btnEliminarEnvase3.TabIndex = 370
        Me.btnEliminarEnvase3.Text = "Elimin. Env."
        Me.btnEliminarEnvase3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEliminarEnvase3.UseVisualStyleBackColor = True
        '
        'btnCambiarUnidadesEnvase3
        '
        Me.btnCambiarUnidadesEnvase3.Enabled = False
        Me.btnCambiarUnidadesEnvase3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambiarUnidadesEnvase3.Image = CType(resources.GetObject("btnCambiarUnidadesEnvase3.Image"), System.Drawing.Image)
        Me.btnCambiarUnidadesEnvase3.Location = New System.Drawing.Point(169, 78)
        Me.btnCambiarUnidadesEnvase3.Name = "btnCambiarUnidadesEnvase3"
        Me.btnCambiarUnidadesEnvase3.Size = New System.Drawing.Size(42, 28)
        Me.btnCambiarUnidadesEnvase3.TabIndex = 369
        Me.btnCambiarUnidadesEnvase3.UseVisualStyleBackColor = True
        Me.btnCambiarUnidadesEnvase3.Visible = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(-2, 108)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 43)
        Me.Label3.TabIndex = 368
        Me.Label3.Text = "Envase Actual"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCerrarEnvase3
        '
        Me.btnCerrarEnvase3.Enabled = False
        Me.btnCerrarEnvase3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrarEnvase3.Image = CType(resources.GetObject("btnCerrarEnvase3.Image"), System.Drawing.Image)
        Me.btnCerrarEnvase3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCerrarEnvase3.Location = New System.Drawing.Point(71, 153)
        Me.btnCerrarEnvase3.Name = "btnCerrarEnvase3"
        Me.btnCerrarEnvase3.Size = New System.Drawing.Size(70, 40)
        Me.btnCerrarEnvase3.TabIndex = 361
        Me.btnCerrarEnvase3.Text = "Cerrar Env."
        Me.btnCerrarEnvase3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCerrarEnvase3.UseVisualStyleBackColor = True
        '
        'btnCambiarEnvase3
        '
        Me.btnCambiarEnvase3.Enabled = False
        Me.btnCambiarEnvase3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambiarEnvase3.Image = CType(resources.GetObject("btnCambiarEnvase3.Image"), System.Drawing.Image)
        Me.btnCambiarEnvase3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCambiarEnvase3.Location = New System.Drawing.Point(1, 153)
        Me.btnCambiarEnvase3.Name = "btnCambiarEnvase3"
        Me.btnCambiarEnvase3.Size = New System.Drawing.Size(70, 40)
        Me.btnCambiarEnvase3.TabIndex = 362
        Me.btnCambiarEnvase3.Text = "Camb. Env."
        Me.btnCambiarEnvase3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCambiarEnvase3.UseVisualStyleBackColor = True
        Me.btnCambiarEnvase3.Visible = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(-1, 1)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(84, 16)
        Me.Label36.TabIndex = 356
        Me.Label36.Text = "Tipo Envase"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTipoEnvase3
        '
        Me.lbTipoEnvase3.BackColor = System.Drawing.Color.LightYellow
        Me.lbTipoEnvase3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTipoEnvase3.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTipoEnvase3.Location = New System.Drawing.Point(2, 18)
        Me.lbTipoEnvase3.Margin = New System.Windows.Forms.Padding(0)
        Me.lbTipoEnvase3.Name = "lbTipoEnvase3"
        Me.lbTipoEnvase3.Size = New System.Drawing.Size(208, 28)
        Me.lbTipoEnvase3.TabIndex = 357
        Me.lbTipoEnvase3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbTipoEnvasado3
        '
        Me.lbTipoEnvasado3.BackColor = System.Drawing.Color.LightYellow
        Me.lbTipoEnvasado3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTipoEnvasado3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTipoEnvasado3.Location = New System.Drawing.Point(2, 48)
        Me.lbTipoEnvasado3.Margin = New System.Windows.Forms.Padding(0)
        Me.lbTipoEnvasado3.Name = "lbTipoEnvasado3"
        Me.lbTipoEnvasado3.Size = New System.Drawing.Size(208, 28)
        Me.lbTipoEnvasado3.TabIndex = 358
        Me.lbTipoEnvasado3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCantidadAutomaticaEnvase3
        '
        Me.lbCantidadAutomaticaEnvase3.BackColor = System.Drawing.Color.LightYellow
        Me.lbCantidadAutomaticaEnvase3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCantidadAutomaticaEnvase3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCantidadAutomaticaEnvase3.Location = New System.Drawing.Point(37, 78)
        Me.lbCantidadAutomaticaEnvase3.Margin = New System.Windows.Forms.Padding(0)
        Me.lbCantidadAutomaticaEnvase3.Name = "lbCantidadAutomaticaEnvase3"
        Me.lbCantidadAutomaticaEnvase3.Size = New System.Drawing.Size(34, 28)
        Me.lbCantidadAutomaticaEnvase3.TabIndex = 367
        Me.lbCantidadAutomaticaEnvase3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbCantidadAutomaticaEnvase3.Visible = False
        '
        'lbEnvaseActual3
        '
        Me.lbEnvaseActual3.BackColor = System.Drawing.Color.LightYellow
        Me.lbEnvaseActual3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbEnvaseActual3.Font = New System.Drawing.Font("Tahoma", 24.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnvaseActual3.Location = New System.Drawing.Point(71, 108)
        Me.lbEnvaseActual3.Margin = New System.Windows.Forms.Padding(0)
        Me.lbEnvaseActual3.Name = "lbEnvaseActual3"
        Me.lbEnvaseActual3.Size = New System.Drawing.Size(139, 41)
        Me.lbEnvaseActual3.TabIndex = 360
        Me.lbEnvaseActual3.Text = "1"
        Me.lbEnvaseActual3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCada3
        '
        Me.lbCada3.AutoSize = True
        Me.lbCada3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCada3.Location = New System.Drawing.Point(0, 84)
        Me.lbCada3.Name = "lbCada3"
        Me.lbCada3.Size = New System.Drawing.Size(40, 16)
        Me.lbCada3.TabIndex = 366
        Me.lbCada3.Text = "Cada"
        Me.lbCada3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbCada3.Visible = False
        '
        'lbTipoEnvaseAutomatico3
        '
        Me.lbTipoEnvaseAutomatico3.BackColor = System.Drawing.Color.LightYellow
        Me.lbTipoEnvaseAutomatico3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTipoEnvaseAutomatico3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTipoEnvaseAutomatico3.Location = New System.Drawing.Point(71, 78)
        Me.lbTipoEnvaseAutomatico3.Margin = New System.Windows.Forms.Padding(0)
        Me.lbTipoEnvaseAutomatico3.Name = "lbTipoEnvaseAutomatico3"
        Me.lbTipoEnvaseAutomatico3.Size = New System.Drawing.Size(95, 28)
        Me.lbTipoEnvaseAutomatico3.TabIndex = 365
        Me.lbTipoEnvaseAutomatico3.Text = "Unidades"
        Me.lbTipoEnvaseAutomatico3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbTipoEnvaseAutomatico3.Visible = False
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(0, 0)
        Me.Label20.Margin = New System.Windows.Forms.Padding(0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(213, 30)
        Me.Label20.TabIndex = 339
        Me.Label20.Text = "ENVASADO 3"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pValidacion
        '
        Me.pValidacion.BackColor = System.Drawing.Color.LightSteelBlue
        Me.pValidacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pValidacion.Controls.Add(Me.FlowLayoutPanel4)
        Me.pValidacion.Controls.Add(Me.lbValidacion)
        Me.pValidacion.Dock = System.Windows.Forms.DockStyle.Left
        Me.pValidacion.Location = New System.Drawing.Point(184, 10)
        Me.pValidacion.Name = "pValidacion"
        Me.pValidacion.Size = New System.Drawing.Size(174, 479)
        Me.pValidacion.TabIndex = 329
        Me.pValidacion.Visible = False
        '
        'FlowLayoutPanel4
        '
        Me.FlowLayoutPanel4.Controls.Add(Me.btnValidarUnidades)
        Me.FlowLayoutPanel4.Controls.Add(Me.btnCambioEstadoValidacion)
        Me.FlowLayoutPanel4.Controls.Add(Me.btnImprimirUnidadesValidacion)
        Me.FlowLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel4.Location = New System.Drawing.Point(0, 30)
        Me.FlowLayoutPanel4.Name = "FlowLayoutPanel4"
        Me.FlowLayoutPanel4.Size = New System.Drawing.Size(172, 280)
        Me.FlowLayoutPanel4.TabIndex = 331
        '
        'btnValidarUnidades
        '
        Me.btnValidarUnidades.Enabled = False
        Me.btnValidarUnidades.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValidarUnidades.Image = CType(resources.GetObject("btnValidarUnidades.Image"), System.Drawing.Image)
        Me.btnValidarUnidades.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnValidarUnidades.Location = New System.Drawing.Point(1, 1)
        Me.btnValidarUnidades.Margin = New System.Windows.Forms.Padding(1)
        Me.btnValidarUnidades.Name = "btnValidarUnidades"
        Me.btnValidarUnidades.Size = New System.Drawing.Size(169, 40)
        Me.btnValidarUnidades.TabIndex = 148
        Me.btnValidarUnidades.Text = "Validar"
        Me.btnValidarUnidades.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnValidarUnidades.UseVisualStyleBackColor = True
        '
        'btnCambioEstadoValidacion
        '
        Me.btnCambioEstadoValidacion.Enabled = False
        Me.btnCambioEstadoValidacion.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambioEstadoValidacion.Image = CType(resources.GetObject("btnCambioEstadoValidacion.Image"), System.Drawing.Image)
        Me.btnCambioEstadoValidacion.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCambioEstadoValidacion.Location = New System.Drawing.Point(1, 43)
        Me.btnCambioEstadoValidacion.Margin = New System.Windows.Forms.Padding(1)
        Me.btnCambioEstadoValidacion.Name = "btnCambioEstadoValidacion"
        Me.btnCambioEstadoValidacion.Size = New System.Drawing.Size(168, 40)
        Me.btnCambioEstadoValidacion.TabIndex = 372
        Me.btnCambioEstadoValidacion.Text = "Cambio Estado"
        Me.btnCambioEstadoValidacion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCambioEstadoValidacion.UseVisualStyleBackColor = True
        '
        'btnImprimirUnidadesValidacion
        '
        Me.btnImprimirUnidadesValidacion.Enabled = False
        Me.btnImprimirUnidadesValidacion.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimirUnidadesValidacion.Image = CType(resources.GetObject("btnImprimirUnidadesValidacion.Image"), System.Drawing.Image)
        Me.btnImprimirUnidadesValidacion.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImprimirUnidadesValidacion.Location = New System.Drawing.Point(1, 85)
        Me.btnImprimirUnidadesValidacion.Margin = New System.Windows.Forms.Padding(1)
        Me.btnImprimirUnidadesValidacion.Name = "btnImprimirUnidadesValidacion"
        Me.btnImprimirUnidadesValidacion.Size = New System.Drawing.Size(169, 40)
        Me.btnImprimirUnidadesValidacion.TabIndex = 371
        Me.btnImprimirUnidadesValidacion.Text = "Impr. Unidades"
        Me.btnImprimirUnidadesValidacion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImprimirUnidadesValidacion.UseVisualStyleBackColor = True
        Me.btnImprimirUnidadesValidacion.Visible = False
        '
        'lbValidacion
        '
        Me.lbValidacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbValidacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbValidacion.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbValidacion.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbValidacion.Location = New System.Drawing.Point(0, 0)
        Me.lbValidacion.Margin = New System.Windows.Forms.Padding(0)
        Me.lbValidacion.Name = "lbValidacion"
        Me.lbValidacion.Size = New System.Drawing.Size(172, 30)
        Me.lbValidacion.TabIndex = 326
        Me.lbValidacion.Text = "VALIDACIÓN"
        Me.lbValidacion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pCreacion
        '
        Me.pCreacion.BackColor = System.Drawing.Color.LightSteelBlue
        Me.pCreacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pCreacion.Controls.Add(Me.FlowLayoutPanel3)
        Me.pCreacion.Controls.Add(Me.lbCreacion)
        Me.pCreacion.Dock = System.Windows.Forms.DockStyle.Left
        Me.pCreacion.Location = New System.Drawing.Point(10, 10)
        Me.pCreacion.Name = "pCreacion"
        Me.pCreacion.Size = New System.Drawing.Size(174, 479)
        Me.pCreacion.TabIndex = 317
        Me.pCreacion.Visible = False
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.Controls.Add(Me.btnAñadirUnidad)
        Me.FlowLayoutPanel3.Controls.Add(Me.btnCambioEstado)
        Me.FlowLayoutPanel3.Controls.Add(Me.btnImprimirUnidadesCreacion)
        Me.FlowLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(0, 30)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(172, 281)
        Me.FlowLayoutPanel3.TabIndex = 328
        '
        'btnAñadirUnidad
        '
        Me.btnAñadirUnidad.Enabled = False
        Me.btnAñadirUnidad.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirUnidad.Image = CType(resources.GetObject("btnAñadirUnidad.Image"), System.Drawing.Image)
        Me.btnAñadirUnidad.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAñadirUnidad.Location = New System.Drawing.Point(1, 1)
        Me.btnAñadirUnidad.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAñadirUnidad.Name = "btnAñadirUnidad"
        Me.btnAñadirUnidad.Size = New System.Drawing.Size(169, 40)
        Me.btnAñadirUnidad.TabIndex = 146
        Me.btnAñadirUnidad.Text = "Validar"
        Me.btnAñadirUnidad.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAñadirUnidad.UseVisualStyleBackColor = True
        '
        'btnCambioEstado
        '
        Me.btnCambioEstado.Enabled = False
        Me.btnCambioEstado.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambioEstado.Image = CType(resources.GetObject("btnCambioEstado.Image"), System.Drawing.Image)
        Me.btnCambioEstado.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCambioEstado.Location = New System.Drawing.Point(1, 43)
        Me.btnCambioEstado.Margin = New System.Windows.Forms.Padding(1)
        Me.btnCambioEstado.Name = "btnCambioEstado"
        Me.btnCambioEstado.Size = New System.Drawing.Size(169, 40)
        Me.btnCambioEstado.TabIndex = 147
        Me.btnCambioEstado.Text = "Cambio Estado"
        Me.btnCambioEstado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCambioEstado.UseVisualStyleBackColor = True
        '
        'btnImprimirUnidadesCreacion
        '
        Me.btnImprimirUnidadesCreacion.Enabled = False
        Me.btnImprimirUnidadesCreacion.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimirUnidadesCreacion.Image = CType(resources.GetObject("btnImprimirUnidadesCreacion.Image"), System.Drawing.Image)
        Me.btnImprimirUnidadesCreacion.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImprimirUnidadesCreacion.Location = New System.Drawing.Point(1, 85)
        Me.btnImprimirUnidadesCreacion.Margin = New System.Windows.Forms.Padding(1)
        Me.btnImprimirUnidadesCreacion.Name = "btnImprimirUnidadesCreacion"
        Me.btnImprimirUnidadesCreacion.Size = New System.Drawing.Size(170, 40)
        Me.btnImprimirUnidadesCreacion.TabIndex = 370
        Me.btnImprimirUnidadesCreacion.Text = "Impr. Unidades"
        Me.btnImprimirUnidadesCreacion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImprimirUnidadesCreacion.UseVisualStyleBackColor = True
        Me.btnImprimirUnidadesCreacion.Visible = False
        '
        'lbCreacion
        '
        Me.lbCreacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbCreacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCreacion.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbCreacion.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCreacion.Location = New System.Drawing.Point(0, 0)
        Me.lbCreacion.Margin = New System.Windows.Forms.Padding(0)
        Me.lbCreacion.Name = "lbCreacion"
        Me.lbCreacion.Size = New System.Drawing.Size(172, 30)
        Me.lbCreacion.TabIndex = 327
        Me.lbCreacion.Text = "CREACIÓN"
        Me.lbCreacion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgOperarios
        '
        Me.dgOperarios.AllowUserToAddRows = False
        Me.dgOperarios.AllowUserToDeleteRows = False
        Me.dgOperarios.AllowUserToOrderColumns = True
        Me.dgOperarios.AllowUserToResizeRows = False
        Me.dgOperarios.BackgroundColor = System.Drawing.Color.White
        Me.dgOperarios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgOperarios.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNOperario, Me.cOperario, Me.cFechaValidacion})
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.LightGreen
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgOperarios.DefaultCellStyle = DataGridViewCellStyle28
        Me.dgOperarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgOperarios.Location = New System.Drawing.Point(140, 48)
        Me.dgOperarios.Name = "dgOperarios"
        Me.dgOperarios.ReadOnly = True
        Me.dgOperarios.RowHeadersVisible = False
        Me.dgOperarios.RowHeadersWidth = 43
        Me.dgOperarios.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgOperarios.RowTemplate.Height = 32
        Me.dgOperarios.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgOperarios.Size = New System.Drawing.Size(1733, 441)
        Me.dgOperarios.TabIndex = 316
        '
        'cNOperario
        '
        Me.cNOperario.DataPropertyName = "NOperario"
        Me.cNOperario.HeaderText = "NOperario"
        Me.cNOperario.Name = "cNOperario"
        Me.cNOperario.ReadOnly = True
        Me.cNOperario.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNOperario.Visible = False
        '
        'cOperario
        '
        Me.cOperario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cOperario.DataPropertyName = "Operario"
        Me.cOperario.HeaderText = "Operario"
        Me.cOperario.Name = "cOperario"
        Me.cOperario.ReadOnly = True
        Me.cOperario.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cFechaValidacion
        '
        Me.cFechaValidacion.DataPropertyName = "FechaEntrada"
        DataGridViewCellStyle29.Format = "dd/MM/yyyy HH:mm"
        Me.cFechaValidacion.DefaultCellStyle = DataGridViewCellStyle29
        Me.cFechaValidacion.HeaderText = "Fecha Validación"
        Me.cFechaValidacion.Name = "cFechaValidacion"
        Me.cFechaValidacion.ReadOnly = True
        Me.cFechaValidacion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cFechaValidacion.Width = 200
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.LightBlue
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(10, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(1863, 38)
        Me.Label9.TabIndex = 318
        Me.Label9.Text = "OPERARIOS VALIDADOS"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgParametros
        '
        Me.dgParametros.AllowUserToAddRows = False
        Me.dgParametros.AllowUserToDeleteRows = False
        Me.dgParametros.AllowUserToOrderColumns = True
        Me.dgParametros.AllowUserToResizeRows = False
        Me.dgParametros.BackgroundColor = System.Drawing.Color.White
        Me.dgParametros.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgParametros.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cParametro, Me.cValor, Me.cValorMinimo, Me.cValorMaximo})
        Me.dgParametros.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgParametros.Location = New System.Drawing.Point(10, 48)
        Me.dgParametros.Name = "dgParametros"
        Me.dgParametros.ReadOnly = True
        Me.dgParametros.RowHeadersVisible = False
        Me.dgParametros.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.dgParametros.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgParametros.RowTemplate.Height = 32
        Me.dgParametros.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgParametros.Size = New System.Drawing.Size(1863, 441)
        Me.dgParametros.TabIndex = 316
        '
        'cParametro
        '
        Me.cParametro.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cParametro.HeaderText = "Parámetro"
        Me.cParametro.Name = "cParametro"
        Me.cParametro.ReadOnly = True
        Me.cParametro.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cValor
        '
        Me.cValor.HeaderText = "Valor"
        Me.cValor.Name = "cValor"
        Me.cValor.ReadOnly = True
        Me.cValor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cValor.Width = 90
        '
        'cValorMinimo
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cValorMinimo.DefaultCellStyle = DataGridViewCellStyle30
        Me.cValorMinimo.HeaderText = "Valor Mínimo"
        Me.cValorMinimo.Name = "cValorMinimo"
        Me.cValorMinimo.ReadOnly = True
        Me.cValorMinimo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cValorMinimo.Width = 90
        '
        'cValorMaximo
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cValorMaximo.DefaultCellStyle = DataGridViewCellStyle31
        Me.cValorMaximo.HeaderText = "Valor Máximo"
        Me.cValorMaximo.Name = "cValorMaximo"
        Me.cValorMaximo.ReadOnly = True
        Me.cValorMaximo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cValorMaximo.Width = 90
        '
        'btnOcultar
        '
        Me.btnOcultar.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOcultar.Image = CType(resources.GetObject("btnOcultar.Image"), System.Drawing.Image)
        Me.btnOcultar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOcultar.Location = New System.Drawing.Point(3, 5)
        Me.btnOcultar.Name = "btnOcultar"
        Me.btnOcultar.Size = New System.Drawing.Size(162, 42)
        Me.btnOcultar.TabIndex = 319
        Me.btnOcultar.Text = "Ocultar"
        Me.btnOcultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOcultar.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(2094, 438)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 23)
        Me.Label4.TabIndex = 172
        Me.Label4.Text = "Orden:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbOrden
        '
        Me.lbOrden.BackColor = System.Drawing.Color.LightYellow
        Me.lbOrden.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbOrden.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbOrden.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOrden.Location = New System.Drawing.Point(122, 2)
        Me.lbOrden.Margin = New System.Windows.Forms.Padding(2, 2, 2, 6)
        Me.lbOrden.Name = "lbOrden"
        Me.lbOrden.Size = New System.Drawing.Size(196, 32)
        Me.lbOrden.TabIndex = 0
        Me.lbOrden.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(2040, 564)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(123, 23)
        Me.Label6.TabIndex = 321
        Me.Label6.Text = "Cant. Pedida:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbCantidadFabricar
        '
        Me.lbCantidadFabricar.BackColor = System.Drawing.Color.LightYellow
        Me.lbCantidadFabricar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCantidadFabricar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbCantidadFabricar.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCantidadFabricar.Location = New System.Drawing.Point(722, 138)
        Me.lbCantidadFabricar.Margin = New System.Windows.Forms.Padding(2)
        Me.lbCantidadFabricar.Name = "lbCantidadFabricar"
        Me.lbCantidadFabricar.Size = New System.Drawing.Size(116, 28)
        Me.lbCantidadFabricar.TabIndex = 325
        Me.lbCantidadFabricar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.LightBlue
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
