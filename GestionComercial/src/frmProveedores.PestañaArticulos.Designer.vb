Partial Class frmProveedores
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProveedores))
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox10.Controls.Add(Me.dgArticulos)
        Me.GroupBox10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(3, 158)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(976, 359)
        Me.GroupBox10.TabIndex = 140
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Tabla"
        '
        'dgArticulos
        '
        Me.dgArticulos.AllowUserToAddRows = False
        Me.dgArticulos.AllowUserToDeleteRows = False
        Me.dgArticulos.AllowUserToResizeRows = False
        Me.dgArticulos.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgArticulos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgArticulos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNArticuloArticulos, Me.cReferenciaArticulos, Me.cReferenciaProveedorArticulos, Me.cNombreArticulos, Me.cNombreProveedorArticulos, Me.cTallaArticulos, Me.cColorArticulos, Me.cPrecioCosteArticulos})
        Me.dgArticulos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgArticulos.Location = New System.Drawing.Point(3, 17)
        Me.dgArticulos.Name = "dgArticulos"
        Me.dgArticulos.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgArticulos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgArticulos.Size = New System.Drawing.Size(970, 339)
        Me.dgArticulos.TabIndex = 166
        '
        'cNArticuloArticulos
        '
        Me.cNArticuloArticulos.DataPropertyName = "NArticulo"
        Me.cNArticuloArticulos.FillWeight = 60.0!
        Me.cNArticuloArticulos.HeaderText = "NArticulo"
        Me.cNArticuloArticulos.Name = "cNArticuloArticulos"
        Me.cNArticuloArticulos.ReadOnly = True
        Me.cNArticuloArticulos.Visible = False
        Me.cNArticuloArticulos.Width = 50
        '
        'cReferenciaArticulos
        '
        Me.cReferenciaArticulos.DataPropertyName = "Referencia"
        Me.cReferenciaArticulos.FillWeight = 60.0!
        Me.cReferenciaArticulos.HeaderText = "Referencia"
        Me.cReferenciaArticulos.Name = "cReferenciaArticulos"
        Me.cReferenciaArticulos.ReadOnly = True
        Me.cReferenciaArticulos.Width = 80
        '
        'cReferenciaProveedorArticulos
        '
        Me.cReferenciaProveedorArticulos.DataPropertyName = "ReferenciaProveedor"
        Me.cReferenciaProveedorArticulos.HeaderText = "Ref. Proveedor"
        Me.cReferenciaProveedorArticulos.Name = "cReferenciaProveedorArticulos"
        Me.cReferenciaProveedorArticulos.ReadOnly = True
        '
        'cNombreArticulos
        '
        Me.cNombreArticulos.DataPropertyName = "Nombre"
        Me.cNombreArticulos.FillWeight = 60.0!
        Me.cNombreArticulos.HeaderText = "Nombre"
        Me.cNombreArticulos.Name = "cNombreArticulos"
        Me.cNombreArticulos.ReadOnly = True
        Me.cNombreArticulos.Width = 250
        '
        'cNombreProveedorArticulos
        '
        Me.cNombreProveedorArticulos.DataPropertyName = "Descripcion"
        Me.cNombreProveedorArticulos.HeaderText = "Nombre Proveedor"
        Me.cNombreProveedorArticulos.Name = "cNombreProveedorArticulos"
        Me.cNombreProveedorArticulos.ReadOnly = True
        Me.cNombreProveedorArticulos.Width = 250
        '
        'cTallaArticulos
        '
        Me.cTallaArticulos.DataPropertyName = "Talla"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cTallaArticulos.DefaultCellStyle = DataGridViewCellStyle15
        Me.cTallaArticulos.FillWeight = 60.0!
        Me.cTallaArticulos.HeaderText = "Talla"
        Me.cTallaArticulos.Name = "cTallaArticulos"
        Me.cTallaArticulos.ReadOnly = True
        '
        'cColorArticulos
        '
        Me.cColorArticulos.DataPropertyName = "Color"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.cColorArticulos.DefaultCellStyle = DataGridViewCellStyle16
        Me.cColorArticulos.FillWeight = 60.0!
        Me.cColorArticulos.HeaderText = "Color"
        Me.cColorArticulos.Name = "cColorArticulos"
        Me.cColorArticulos.ReadOnly = True
        '
        'cPrecioCosteArticulos
        '
        Me.cPrecioCosteArticulos.DataPropertyName = "PrecioCoste"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecioCosteArticulos.DefaultCellStyle = DataGridViewCellStyle1
        Me.cPrecioCosteArticulos.HeaderText = "Precio Coste"
        Me.cPrecioCosteArticulos.Name = "cPrecioCosteArticulos"
        Me.cPrecioCosteArticulos.ReadOnly = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.PanelOrigenArticulos)
        Me.GroupBox12.Controls.Add(Me.PanelFamiliaArticulos)
        Me.GroupBox12.Controls.Add(Me.ckCalidadArticulos)
        Me.GroupBox12.Controls.Add(Me.ckMarcaArticulos)
        Me.GroupBox12.Controls.Add(Me.ckFamiliaArticulos)
        Me.GroupBox12.Controls.Add(Me.PanelMarcaArticulos)
        Me.GroupBox12.Controls.Add(Me.PanelCalidadArticulos)
        Me.GroupBox12.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(976, 155)
        Me.GroupBox12.TabIndex = 142
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Filtro "
        '
        'PanelOrigenArticulos
        '
        Me.PanelOrigenArticulos.Controls.Add(Me.Label39)
        Me.PanelOrigenArticulos.Controls.Add(Me.cbOrigenArticulos)
        Me.PanelOrigenArticulos.Location = New System.Drawing.Point(50, 17)
        Me.PanelOrigenArticulos.Name = "PanelOrigenArticulos"
        Me.PanelOrigenArticulos.Size = New System.Drawing.Size(220, 28)
        Me.PanelOrigenArticulos.TabIndex = 329
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(16, 6)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(50, 13)
        Me.Label39.TabIndex = 138
        Me.Label39.Text = "Origen:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbOrigenArticulos
        '
        Me.cbOrigenArticulos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOrigenArticulos.FormattingEnabled = True
        Me.cbOrigenArticulos.Items.AddRange(New Object() {"Artículos", "Materias Primas"})
        Me.cbOrigenArticulos.Location = New System.Drawing.Point(72, 3)
        Me.cbOrigenArticulos.Name = "cbOrigenArticulos"
        Me.cbOrigenArticulos.Size = New System.Drawing.Size(135, 21)
        Me.cbOrigenArticulos.TabIndex = 137
        '
        'PanelFamiliaArticulos
        '
        Me.PanelFamiliaArticulos.Controls.Add(Me.ckSubfamiliaArticulos)
        Me.PanelFamiliaArticulos.Controls.Add(Me.lbRefFamiliaArticulos)
        Me.PanelFamiliaArticulos.Controls.Add(Me.lbFamiliaArticulos)
        Me.PanelFamiliaArticulos.Controls.Add(Me.btnBuscarFamiliaArticulos)
        Me.PanelFamiliaArticulos.Controls.Add(Me.PanelSubfamiliaArticulos)
        Me.PanelFamiliaArticulos.Location = New System.Drawing.Point(82, 47)
        Me.PanelFamiliaArticulos.Name = "PanelFamiliaArticulos"
        Me.PanelFamiliaArticulos.Size = New System.Drawing.Size(897, 48)
        Me.PanelFamiliaArticulos.TabIndex = 328
        Me.PanelFamiliaArticulos.Visible = False
        '
        'ckSubfamiliaArticulos
        '
        Me.ckSubfamiliaArticulos.AutoSize = True
        Me.ckSubfamiliaArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckSubfamiliaArticulos.Location = New System.Drawing.Point(3, 28)
        Me.ckSubfamiliaArticulos.Name = "ckSubfamiliaArticulos"
        Me.ckSubfamiliaArticulos.Size = New System.Drawing.Size(86, 17)
        Me.ckSubfamiliaArticulos.TabIndex = 292
        Me.ckSubfamiliaArticulos.Text = "Subfamilia"
        '
        'lbRefFamiliaArticulos
        '
        Me.lbRefFamiliaArticulos.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefFamiliaArticulos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefFamiliaArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefFamiliaArticulos.Location = New System.Drawing.Point(45, 0)
        Me.lbRefFamiliaArticulos.Name = "lbRefFamiliaArticulos"
        Me.lbRefFamiliaArticulos.Size = New System.Drawing.Size(138, 21)
        Me.lbRefFamiliaArticulos.TabIndex = 274
        Me.lbRefFamiliaArticulos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbFamiliaArticulos
        '
        Me.lbFamiliaArticulos.BackColor = System.Drawing.SystemColors.Info
        Me.lbFamiliaArticulos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFamiliaArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFamiliaArticulos.Location = New System.Drawing.Point(192, 0)
        Me.lbFamiliaArticulos.Name = "lbFamiliaArticulos"
        Me.lbFamiliaArticulos.Size = New System.Drawing.Size(647, 21)
        Me.lbFamiliaArticulos.TabIndex = 273
        Me.lbFamiliaArticulos.Text = "<NINGUNA>"
        Me.lbFamiliaArticulos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarFamiliaArticulos
        '
        Me.btnBuscarFamiliaArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarFamiliaArticulos.Image = CType(resources.GetObject("btnBuscarFamiliaArticulos.Image"), System.Drawing.Image)
        Me.btnBuscarFamiliaArticulos.Location = New System.Drawing.Point(849, 0)
        Me.btnBuscarFamiliaArticulos.Name = "btnBuscarFamiliaArticulos"
        Me.btnBuscarFamiliaArticulos.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscarFamiliaArticulos.TabIndex = 265
        Me.btnBuscarFamiliaArticulos.TabStop = False
        '
        'PanelSubfamiliaArticulos
        '
        Me.PanelSubfamiliaArticulos.Controls.Add(Me.lbRefSubfamiliaArticulos)
        Me.PanelSubfamiliaArticulos.Controls.Add(Me.lbSubfamiliaArticulos)
        Me.PanelSubfamiliaArticulos.Controls.Add(Me.btnBuscarSubfamiliaArticulos)
        Me.PanelSubfamiliaArticulos.Location = New System.Drawing.Point(92, 24)
        Me.PanelSubfamiliaArticulos.Name = "PanelSubfamiliaArticulos"
        Me.PanelSubfamiliaArticulos.Size = New System.Drawing.Size(805, 23)
        Me.PanelSubfamiliaArticulos.TabIndex = 300
        Me.PanelSubfamiliaArticulos.Visible = False
        '
        'lbRefSubfamiliaArticulos
        '
        Me.lbRefSubfamiliaArticulos.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefSubfamiliaArticulos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefSubfamiliaArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefSubfamiliaArticulos.Location = New System.Drawing.Point(3, 1)
        Me.lbRefSubfamiliaArticulos.Name = "lbRefSubfamiliaArticulos"
        Me.lbRefSubfamiliaArticulos.Size = New System.Drawing.Size(115, 21)
        Me.lbRefSubfamiliaArticulos.TabIndex = 295
        Me.lbRefSubfamiliaArticulos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbSubfamiliaArticulos
        '
        Me.lbSubfamiliaArticulos.BackColor = System.Drawing.SystemColors.Info
        Me.lbSubfamiliaArticulos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbSubfamiliaArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSubfamiliaArticulos.Location = New System.Drawing.Point(124, 1)
        Me.lbSubfamiliaArticulos.Name = "lbSubfamiliaArticulos"
        Me.lbSubfamiliaArticulos.Size = New System.Drawing.Size(623, 21)
        Me.lbSubfamiliaArticulos.TabIndex = 294
        Me.lbSubfamiliaArticulos.Text = "<NINGUNA>"
        Me.lbSubfamiliaArticulos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarSubfamiliaArticulos
        '
        Me.btnBuscarSubfamiliaArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarSubfamiliaArticulos.Image = CType(resources.GetObject("btnBuscarSubfamiliaArticulos.Image"), System.Drawing.Image)
        Me.btnBuscarSubfamiliaArticulos.Location = New System.Drawing.Point(757, 1)
        Me.btnBuscarSubfamiliaArticulos.Name = "btnBuscarSubfamiliaArticulos"
        Me.btnBuscarSubfamiliaArticulos.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscarSubfamiliaArticulos.TabIndex = 293
        Me.btnBuscarSubfamiliaArticulos.TabStop = False
        '
        'ckCalidadArticulos
        '
        Me.ckCalidadArticulos.AutoSize = True
        Me.ckCalidadArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckCalidadArticulos.Location = New System.Drawing.Point(10, 128)
        Me.ckCalidadArticulos.Name = "ckCalidadArticulos"
        Me.ckCalidadArticulos.Size = New System.Drawing.Size(69, 17)
        Me.ckCalidadArticulos.TabIndex = 325
        Me.ckCalidadArticulos.Text = "Calidad"
        '
        'ckMarcaArticulos
        '
        Me.ckMarcaArticulos.AutoSize = True
        Me.ckMarcaArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckMarcaArticulos.Location = New System.Drawing.Point(10, 102)
        Me.ckMarcaArticulos.Name = "ckMarcaArticulos"
        Me.ckMarcaArticulos.Size = New System.Drawing.Size(60, 17)
        Me.ckMarcaArticulos.TabIndex = 324
        Me.ckMarcaArticulos.Text = "Marca"
        '
        'ckFamiliaArticulos
        '
        Me.ckFamiliaArticulos.AutoSize = True
        Me.ckFamiliaArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckFamiliaArticulos.Location = New System.Drawing.Point(10, 52)
        Me.ckFamiliaArticulos.Name = "ckFamiliaArticulos"
        Me.ckFamiliaArticulos.Size = New System.Drawing.Size(66, 17)
        Me.ckFamiliaArticulos.TabIndex = 323
        Me.ckFamiliaArticulos.Text = "Familia"
        '
        'PanelMarcaArticulos
        '
        Me.PanelMarcaArticulos.Controls.Add(Me.lbRefMarcaArticulos)
        Me.PanelMarcaArticulos.Controls.Add(Me.btnBuscarMarcaArticulos)
        Me.PanelMarcaArticulos.Controls.Add(Me.lbMarcaArticulos)
        Me.PanelMarcaArticulos.Location = New System.Drawing.Point(127, 98)
        Me.PanelMarcaArticulos.Name = "PanelMarcaArticulos"
        Me.PanelMarcaArticulos.Size = New System.Drawing.Size(852, 23)
        Me.PanelMarcaArticulos.TabIndex = 326
        Me.PanelMarcaArticulos.Visible = False
        '
        'lbRefMarcaArticulos
        '
        Me.lbRefMarcaArticulos.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefMarcaArticulos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefMarcaArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefMarcaArticulos.Location = New System.Drawing.Point(0, 0)
        Me.lbRefMarcaArticulos.Name = "lbRefMarcaArticulos"
        Me.lbRefMarcaArticulos.Size = New System.Drawing.Size(138, 21)
        Me.lbRefMarcaArticulos.TabIndex = 276
        Me.lbRefMarcaArticulos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarMarcaArticulos
        '
        Me.btnBuscarMarcaArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarMarcaArticulos.Image = CType(resources.GetObject("btnBuscarMarcaArticulos.Image"), System.Drawing.Image)
        Me.btnBuscarMarcaArticulos.Location = New System.Drawing.Point(804, 0)
        Me.btnBuscarMarcaArticulos.Name = "btnBuscarMarcaArticulos"
        Me.btnBuscarMarcaArticulos.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscarMarcaArticulos.TabIndex = 266
        Me.btnBuscarMarcaArticulos.TabStop = False
        '
        'lbMarcaArticulos
        '
        Me.lbMarcaArticulos.BackColor = System.Drawing.SystemColors.Info
        Me.lbMarcaArticulos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMarcaArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMarcaArticulos.Location = New System.Drawing.Point(147, 0)
        Me.lbMarcaArticulos.Name = "lbMarcaArticulos"
        Me.lbMarcaArticulos.Size = New System.Drawing.Size(647, 21)
        Me.lbMarcaArticulos.TabIndex = 275
        Me.lbMarcaArticulos.Text = "<NINGUNA>"
        Me.lbMarcaArticulos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelCalidadArticulos
        '
        Me.PanelCalidadArticulos.Controls.Add(Me.lbRefcalidadArticulos)
        Me.PanelCalidadArticulos.Controls.Add(Me.btnBuscarCalidadArticulos)
        Me.PanelCalidadArticulos.Controls.Add(Me.lbCalidadArticulos)
        Me.PanelCalidadArticulos.Location = New System.Drawing.Point(127, 124)
        Me.PanelCalidadArticulos.Name = "PanelCalidadArticulos"
        Me.PanelCalidadArticulos.Size = New System.Drawing.Size(852, 23)
        Me.PanelCalidadArticulos.TabIndex = 327
        Me.PanelCalidadArticulos.Visible = False
        '
        'lbRefcalidadArticulos
        '
        Me.lbRefcalidadArticulos.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefcalidadArticulos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefcalidadArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefcalidadArticulos.Location = New System.Drawing.Point(0, 0)
        Me.lbRefcalidadArticulos.Name = "lbRefcalidadArticulos"
        Me.lbRefcalidadArticulos.Size = New System.Drawing.Size(138, 21)
        Me.lbRefcalidadArticulos.TabIndex = 278
        Me.lbRefcalidadArticulos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarCalidadArticulos
        '
        Me.btnBuscarCalidadArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCalidadArticulos.Image = CType(resources.GetObject("btnBuscarCalidadArticulos.Image"), System.Drawing.Image)
        Me.btnBuscarCalidadArticulos.Location = New System.Drawing.Point(804, 0)
        Me.btnBuscarCalidadArticulos.Name = "btnBuscarCalidadArticulos"
        Me.btnBuscarCalidadArticulos.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscarCalidadArticulos.TabIndex = 267
        Me.btnBuscarCalidadArticulos.TabStop = False
        '
        'lbCalidadArticulos
        '
        Me.lbCalidadArticulos.BackColor = System.Drawing.SystemColors.Info
        Me.lbCalidadArticulos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCalidadArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCalidadArticulos.Location = New System.Drawing.Point(147, 0)
        Me.lbCalidadArticulos.Name = "lbCalidadArticulos"
        Me.lbCalidadArticulos.Size = New System.Drawing.Size(647, 21)
        Me.lbCalidadArticulos.TabIndex = 277
        Me.lbCalidadArticulos.Text = "<NINGUNA>"
        Me.lbCalidadArticulos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Panel2)
        Me.GroupBox11.Controls.Add(Me.Panel13)
        Me.GroupBox11.Controls.Add(Me.CheckBox2)
        Me.GroupBox11.Controls.Add(Me.CheckBox3)
        Me.GroupBox11.Controls.Add(Me.CheckBox4)
        Me.GroupBox11.Controls.Add(Me.Panel15)
        Me.GroupBox11.Controls.Add(Me.Panel16)
        Me.GroupBox11.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox11.Controls.Add(Me.Label37)
        Me.GroupBox11.Controls.Add(Me.DateTimePicker2)
        Me.GroupBox11.Controls.Add(Me.Label38)
        Me.GroupBox11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(976, 514)
        Me.GroupBox11.TabIndex = 141
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Filtro Compras"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.ComboBox1)
        Me.Panel2.Location = New System.Drawing.Point(50, 17)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(220, 28)
        Me.Panel2.TabIndex = 329
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(16, 6)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(50, 13)
        Me.Label22.TabIndex = 138
        Me.Label22.Text = "Origen:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Articulos", "Materias Primas"})
        Me.ComboBox1.Location = New System.Drawing.Point(72, 3)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(135, 21)
        Me.ComboBox1.TabIndex = 137
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.CheckBox1)
        Me.Panel13.Controls.Add(Me.Label24)
        Me.Panel13.Controls.Add(Me.Label26)
        Me.Panel13.Controls.Add(Me.Button1)
        Me.Panel13.Controls.Add(Me.Panel14)
        Me.Panel13.Location = New System.Drawing.Point(82, 75)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(897, 48)
        Me.Panel13.TabIndex = 328
        Me.Panel13.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(3, 28)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(86, 17)
        Me.CheckBox1.TabIndex = 292
        Me.CheckBox1.Text = "Subfamilia"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Info
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(45, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(138, 21)
        Me.Label24.TabIndex = 274
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.SystemColors.Info
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(192, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(647, 21)
        Me.Label26.TabIndex = 273
        Me.Label26.Text = "<NINGUNA>"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(849, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(36, 21)
        Me.Button1.TabIndex = 265
        Me.Button1.TabStop = False
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.Label31)
        Me.Panel14.Controls.Add(Me.Label32)
        Me.Panel14.Controls.Add(Me.Button2)
        Me.Panel14.Location = New System.Drawing.Point(92, 24)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(805, 23)
        Me.Panel14.TabIndex = 300
        Me.Panel14.Visible = False
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.SystemColors.Info
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(3, 1)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(115, 21)
        Me.Label31.TabIndex = 295
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.SystemColors.Info
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(124, 1)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(623, 21)
        Me.Label32.TabIndex = 294
        Me.Label32.Text = "<NINGUNA>"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(757, 1)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(36, 21)
        Me.Button2.TabIndex = 293
        Me.Button2.TabStop = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(10, 156)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(69, 17)
        Me.CheckBox2.TabIndex = 325
        Me.CheckBox2.Text = "Calidad"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(10, 130)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(60, 17)
        Me.CheckBox3.TabIndex = 324
        Me.CheckBox3.Text = "Marca"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.Location = New System.Drawing.Point(10, 80)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(66, 17)
        Me.CheckBox4.TabIndex = 323
        Me.CheckBox4.Text = "Familia"
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.Label33)
        Me.Panel15.Controls.Add(Me.Button3)
        Me.Panel15.Controls.Add(Me.Label34)
        Me.Panel15.Location = New System.Drawing.Point(127, 126)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(852, 23)
        Me.Panel15.TabIndex = 326
        Me.Panel15.Visible = False
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.SystemColors.Info
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(0, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(138, 21)
        Me.Label33.TabIndex = 276
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(804, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(36, 21)
        Me.Button3.TabIndex = 266
        Me.Button3.TabStop = False
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.SystemColors.Info
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(147, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(647, 21)
        Me.Label34.TabIndex = 275
        Me.Label34.Text = "<NINGUNA>"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.Label35)
        Me.Panel16.Controls.Add(Me.Button4)
        Me.Panel16.Controls.Add(Me.Label36)
        Me.Panel16.Location = New System.Drawing.Point(127, 152)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(852, 23)
        Me.Panel16.TabIndex = 327
        Me.Panel16.Visible = False
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.SystemColors.Info
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(0, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(138, 21)
        Me.Label35.TabIndex = 278
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(804, 0)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(36, 21)
        Me.Button4.TabIndex = 267
        Me.Button4.TabStop = False
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.SystemColors.Info
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(147, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(647, 21)
        Me.Label36.TabIndex = 277
        Me.Label36.Text = "<NINGUNA>"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(277, 47)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(93, 21)
        Me.DateTimePicker1.TabIndex = 1
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(227, 51)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(44, 13)
        Me.Label37.TabIndex = 136
        Me.Label37.Text = "Hasta:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2.Location = New System.Drawing.Point(122, 47)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(93, 21)
        Me.DateTimePicker2.TabIndex = 0
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(4, 51)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(112, 13)
        Me.Label38.TabIndex = 135
        Me.Label38.Text = "Con Fecha Desde:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lbProveedor)
        Me.Panel1.Controls.Add(Me.lbNProveedor)
        Me.Panel1.Controls.Add(Me.btnSiguiente)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.btnAnterior)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(990, 48)
        Me.Panel1.TabIndex = 164
        '
        'tmrAlbaranes
        '
        Me.tmrAlbaranes.Interval = 700
        '
        'tmrPedidos
        '
        Me.tmrPedidos.Interval = 700
        '
        'tmrFacturas
        '
        Me.tmrFacturas.Interval = 700
        '
        'tmrCompras
        '
        Me.tmrCompras.Interval = 500
        '
        'tmrArticulos
        '
        Me.tmrArticulos.Interval = 500
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "NArticulo"
        Me.DataGridViewTextBoxColumn1.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "NArticulo"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Referencia"
        Me.DataGridViewTextBoxColumn2.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Concepto"
        Me.DataGridViewTextBoxColumn3.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Concepto"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Talla"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn4.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 70
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Color"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn5.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Cantidad"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.NullValue = "0"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn6.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Cant."
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Precio"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn7.HeaderText = "Precio"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Dto"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn8.HeaderText = "Dto."
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 60
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Importe"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn9.HeaderText = "Importe"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Fecha"
        DataGridViewCellStyle8.Format = "d"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn10.HeaderText = "Fecha"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "NFactura"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Nº Factura"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 80
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "NArticulo"
        Me.DataGridViewTextBoxColumn12.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn12.HeaderText = "NArticulo"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 50
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Referencia"
        Me.DataGridViewTextBoxColumn13.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn13.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 80
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "ReferenciaProveedor"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Ref. Proveedor"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Nombre"
        Me.DataGridViewTextBoxColumn15.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn15.HeaderText = "Nombre"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 300
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "Talla"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn16.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn16.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Color"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn17.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn17.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 120
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "PrecioCoste"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn18.HeaderText = "Precio Coste"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'frmProveedores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(990, 619)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmProveedores"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Proveedores"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pEDI.ResumeLayout(False)
        Me.pEDI.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.Tabla1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.PanelPedidosFechas.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.PanelAlbaranesFechas.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.PanelFacturasFechas.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        CType(Me.dgCompras, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.PanelOrigenCompras.ResumeLayout(False)
        Me.PanelOrigenCompras.PerformLayout()
        Me.PanelFamiliaCompras.ResumeLayout(False)
        Me.PanelFamiliaCompras.PerformLayout()
        Me.PanelSubfamiliaCompras.ResumeLayout(False)
        Me.PanelMarcaCompras.ResumeLayout(False)
        Me.PanelCalidadCompras.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        CType(Me.dgArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.PanelOrigenArticulos.ResumeLayout(False)
        Me.PanelOrigenArticulos.PerformLayout()
        Me.PanelFamiliaArticulos.ResumeLayout(False)
        Me.PanelFamiliaArticulos.PerformLayout()
        Me.PanelSubfamiliaArticulos.ResumeLayout(False)
        Me.PanelMarcaArticulos.ResumeLayout(False)
        Me.PanelCalidadArticulos.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
