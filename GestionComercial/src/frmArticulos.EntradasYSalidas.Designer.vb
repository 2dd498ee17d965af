Partial Class frmArticulos
    Inherits System.Windows.Forms.Form


    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArticulos))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.DataGridViewTextBoxColumn75.Name = "DataGridViewTextBoxColumn75"
        Me.DataGridViewTextBoxColumn75.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn75.Width = 350
        Me.DataGridViewTextBoxColumn76.HeaderText = "ValorCombo"
        Me.DataGridViewTextBoxColumn76.Name = "DataGridViewTextBoxColumn76"
        Me.DataGridViewTextBoxColumn76.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn76.Visible = False
        Me.DataGridViewComboBoxColumn1.HeaderText = "Impresion"
        Me.DataGridViewComboBoxColumn1.Items.AddRange(New Object() {"<NINGUNO>", "CAMPO 1", "CAMPO 2", "CAMPO 3", "CAMPO 4", "CAMPO 5", "CAMPO 6", "CAMPO 7", "CAMPO 8", "CAMPO 9", "CAMPO 10", "CAMPO 11", "CAMPO 12", "CAMPO 13", "CAMPO 14", "CAMPO 15", "CAMPO 16", "CAMPO 17", "CAMPO 18", "CAMPO 19", "CAMPO 20", "CAMPO 21", "CAMPO 22", "CAMPO 23", "CAMPO 24", "CAMPO 25", "CAMPO 26", "CAMPO 27", "CAMPO 28", "CAMPO 29", "CAMPO 30", "CAMPO 31", "CAMPO 32", "CAMPO 33", "CAMPO 34", "CAMPO 35", "CAMPO 36", "CAMPO 37", "CAMPO 38", "CAMPO 39", "CAMPO 40", "CAMPO 41", "CAMPO 42", "CAMPO 43", "CAMPO 44", "CAMPO 45", "CAMPO 46", "CAMPO 47", "CAMPO 48", "CAMPO 49", "CAMPO 50", "CAMPO 51", "CAMPO 52", "CAMPO 53", "CAMPO 54", "CAMPO 55", "CAMPO 56", "CAMPO 57", "CAMPO 58", "CAMPO 59", "CAMPO 60", "CAMPO 61", "CAMPO 62", "CAMPO 63", "CAMPO 64", "CAMPO 65", "CAMPO 66", "CAMPO 67", "CAMPO 68", "CAMPO 69", "CAMPO 70", "CAMPO 71", "CAMPO 72", "CAMPO 73", "CAMPO 74", "CAMPO 75", "CAMPO 76", "CAMPO 77", "CAMPO 78", "CAMPO 79", "CAMPO 80", "CAMPO 81", "CAMPO 82", "CAMPO 83", "CAMPO 84", "CAMPO 85", "CAMPO 86", "CAMPO 87", "CAMPO 88", "CAMPO 89", "CAMPO 90", "CAMPO 91", "CAMPO 92", "CAMPO 93", "CAMPO 94", "CAMPO 95", "CAMPO 96", "CAMPO 97", "CAMPO 98", "CAMPO 99", "CAMPO 100"})
        Me.DataGridViewComboBoxColumn1.Name = "DataGridViewComboBoxColumn1"
        Me.DataGridViewComboBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn1.Width = 120
        Me.DataGridViewCheckBoxColumn1.HeaderText = "Pedir al Imprimir"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.Width = 120
        '
        'Panel52
        '
        Me.Panel52.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel52.Location = New System.Drawing.Point(0, 136)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(41, 358)
        Me.Panel52.TabIndex = 4
        '
        'Panel53
        '
        Me.Panel53.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel53.Location = New System.Drawing.Point(0, 494)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(1000, 26)
        Me.Panel53.TabIndex = 2
        '
        'pModificarPlantillaCalidad
        '
        Me.pModificarPlantillaCalidad.Controls.Add(Me.GroupBox18)
        Me.pModificarPlantillaCalidad.Controls.Add(Me.GroupBox19)
        Me.pModificarPlantillaCalidad.Dock = System.Windows.Forms.DockStyle.Top
        Me.pModificarPlantillaCalidad.Location = New System.Drawing.Point(0, 22)
        Me.pModificarPlantillaCalidad.Name = "pModificarPlantillaCalidad"
        Me.pModificarPlantillaCalidad.Size = New System.Drawing.Size(1000, 114)
        Me.pModificarPlantillaCalidad.TabIndex = 1
        Me.pModificarPlantillaCalidad.Visible = False
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.cbPlantillasCalidad)
        Me.GroupBox18.Controls.Add(Me.btnDescripcionesCalidad)
        Me.GroupBox18.Controls.Add(Me.Label49)
        Me.GroupBox18.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox18.Location = New System.Drawing.Point(0, 70)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(1000, 41)
        Me.GroupBox18.TabIndex = 5
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Plantilla"
        '
        'cbPlantillasCalidad
        '
        Me.cbPlantillasCalidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPlantillasCalidad.FormattingEnabled = True
        Me.cbPlantillasCalidad.Location = New System.Drawing.Point(115, 14)
        Me.cbPlantillasCalidad.Name = "cbPlantillasCalidad"
        Me.cbPlantillasCalidad.Size = New System.Drawing.Size(244, 21)
        Me.cbPlantillasCalidad.TabIndex = 2
        '
        'btnDescripcionesCalidad
        '
        Me.btnDescripcionesCalidad.Location = New System.Drawing.Point(611, 14)
        Me.btnDescripcionesCalidad.Name = "btnDescripcionesCalidad"
        Me.btnDescripcionesCalidad.Size = New System.Drawing.Size(191, 24)
        Me.btnDescripcionesCalidad.TabIndex = 0
        Me.btnDescripcionesCalidad.Text = "Modificar Descripciones"
        Me.btnDescripcionesCalidad.UseVisualStyleBackColor = True
        Me.btnDescripcionesCalidad.Visible = False
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(54, 17)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(56, 13)
        Me.Label49.TabIndex = 3
        Me.Label49.Text = "Plantilla:"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.rbInfoCalidadTallaColor)
        Me.GroupBox19.Controls.Add(Me.rbInfoCalidadUnica)
        Me.GroupBox19.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox19.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(1000, 70)
        Me.GroupBox19.TabIndex = 4
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Datos Generales de Calidad"
        '
        'rbInfoCalidadTallaColor
        '
        Me.rbInfoCalidadTallaColor.AutoSize = True
        Me.rbInfoCalidadTallaColor.Enabled = False
        Me.rbInfoCalidadTallaColor.Location = New System.Drawing.Point(19, 43)
        Me.rbInfoCalidadTallaColor.Name = "rbInfoCalidadTallaColor"
        Me.rbInfoCalidadTallaColor.Size = New System.Drawing.Size(268, 17)
        Me.rbInfoCalidadTallaColor.TabIndex = 1
        Me.rbInfoCalidadTallaColor.Text = "Información de Calidad por Combinación Talla-Color"
        Me.rbInfoCalidadTallaColor.UseVisualStyleBackColor = True
        '
        'rbInfoCalidadUnica
        '
        Me.rbInfoCalidadUnica.AutoSize = True
        Me.rbInfoCalidadUnica.Checked = True
        Me.rbInfoCalidadUnica.Enabled = False
        Me.rbInfoCalidadUnica.Location = New System.Drawing.Point(19, 20)
        Me.rbInfoCalidadUnica.Name = "rbInfoCalidadUnica"
        Me.rbInfoCalidadUnica.Size = New System.Drawing.Size(225, 17)
        Me.rbInfoCalidadUnica.TabIndex = 0
        Me.rbInfoCalidadUnica.TabStop = True
        Me.rbInfoCalidadUnica.Text = "Artículo con Información de Calidad Única"
        Me.rbInfoCalidadUnica.UseVisualStyleBackColor = True
        '
        'Panel55
        '
        Me.Panel55.Controls.Add(Me.ckModificarPlantillaCalidad)
        Me.Panel55.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel55.Location = New System.Drawing.Point(0, 0)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(1000, 22)
        Me.Panel55.TabIndex = 224
        '
        'ckModificarPlantillaCalidad
        '
        Me.ckModificarPlantillaCalidad.AutoSize = True
        Me.ckModificarPlantillaCalidad.Location = New System.Drawing.Point(10, 3)
        Me.ckModificarPlantillaCalidad.Name = "ckModificarPlantillaCalidad"
        Me.ckModificarPlantillaCalidad.Size = New System.Drawing.Size(108, 17)
        Me.ckModificarPlantillaCalidad.TabIndex = 0
        Me.ckModificarPlantillaCalidad.Text = "Modificar Plantilla"
        Me.ckModificarPlantillaCalidad.UseVisualStyleBackColor = True
        '
        'tpEntradas
        '
        Me.tpEntradas.Controls.Add(Me.GroupBox7)
        Me.tpEntradas.Location = New System.Drawing.Point(4, 22)
        Me.tpEntradas.Name = "tpEntradas"
        Me.tpEntradas.Size = New System.Drawing.Size(996, 516)
        Me.tpEntradas.TabIndex = 2
        Me.tpEntradas.Text = "Entradas"
        Me.tpEntradas.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TablaArt)
        Me.GroupBox7.Controls.Add(Me.Panel4)
        Me.GroupBox7.Controls.Add(Me.Panel5)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox7.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(1000, 520)
        Me.GroupBox7.TabIndex = 7
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Listado de Entradas de Articulos"
        '
        'TablaArt
        '
        Me.TablaArt.BackColor = System.Drawing.SystemColors.Info
        Me.TablaArt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaArt.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader17, Me.ColumnHeader9, Me.ColumnHeader8, Me.cTalla, Me.cColor, Me.ColumnHeader11, Me.ColumnHeader20, Me.ColumnHeader12})
        Me.TablaArt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaArt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaArt.FullRowSelect = True
        Me.TablaArt.GridLines = True
        Me.TablaArt.HideSelection = False
        Me.TablaArt.Location = New System.Drawing.Point(3, 121)
        Me.TablaArt.MultiSelect = False
        Me.TablaArt.Name = "TablaArt"
        Me.TablaArt.Size = New System.Drawing.Size(994, 338)
        Me.TablaArt.TabIndex = 141
        Me.TablaArt.UseCompatibleStateImageBehavior = False
        Me.TablaArt.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "Albarán"
        Me.ColumnHeader17.Width = 100
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Fecha"
        Me.ColumnHeader9.Width = 80
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Proveedor"
        Me.ColumnHeader8.Width = 380
        '
        'cTalla
        '
        Me.cTalla.Text = "Talla"
        Me.cTalla.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cTalla.Width = 0
        '
        'cColor
        '
        Me.cColor.Text = "Color"
        Me.cColor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cColor.Width = 0
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Cant."
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader11.Width = 85
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Precio"
        Me.ColumnHeader20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader20.Width = 85
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Importe"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader12.Width = 100
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.lbTotalImp)
        Me.Panel4.Controls.Add(Me.lbTotalCant)
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(3, 459)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(994, 58)
        Me.Panel4.TabIndex = 144
        '
        'lbTotalImp
        '
        Me.lbTotalImp.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalImp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalImp.Location = New System.Drawing.Point(746, 15)
        Me.lbTotalImp.Name = "lbTotalImp"
        Me.lbTotalImp.Size = New System.Drawing.Size(97, 19)
        Me.lbTotalImp.TabIndex = 3
        Me.lbTotalImp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalCant
        '
        Me.lbTotalCant.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalCant.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalCant.Location = New System.Drawing.Point(523, 16)
        Me.lbTotalCant.Name = "lbTotalCant"
        Me.lbTotalCant.Size = New System.Drawing.Size(88, 19)
        Me.lbTotalCant.TabIndex = 2
        Me.lbTotalCant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(669, 18)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(71, 13)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Total Imp.:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(442, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(75, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Total Cant.:"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.txtProveedor)
        Me.Panel5.Controls.Add(Me.btnBuscarProveedor)
        Me.Panel5.Controls.Add(Me.chProveedor)
        Me.Panel5.Controls.Add(Me.btnVerAlbaran)
        Me.Panel5.Controls.Add(Me.lbColor)
        Me.Panel5.Controls.Add(Me.cbColores)
        Me.Panel5.Controls.Add(Me.lbTalla)
        Me.Panel5.Controls.Add(Me.cbTallas)
        Me.Panel5.Controls.Add(Me.dtDesde)
        Me.Panel5.Controls.Add(Me.dtHasta)
        Me.Panel5.Controls.Add(Me.Label42)
        Me.Panel5.Controls.Add(Me.Label43)
        Me.Panel5.Controls.Add(Me.chTallasColores)
        Me.Panel5.Controls.Add(Me.chFecha)
        Me.Panel5.Controls.Add(Me.btnVerPedido)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(3, 17)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(994, 104)
        Me.Panel5.TabIndex = 143
        '
        'txtProveedor
        '
        Me.txtProveedor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProveedor.Location = New System.Drawing.Point(140, 77)
        Me.txtProveedor.MaxLength = 150
        Me.txtProveedor.Name = "txtProveedor"
        Me.txtProveedor.Size = New System.Drawing.Size(477, 21)
        Me.txtProveedor.TabIndex = 205
        Me.txtProveedor.Visible = False
        '
        'chProveedor
        '
        Me.chProveedor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chProveedor.Location = New System.Drawing.Point(23, 80)
        Me.chProveedor.Name = "chProveedor"
        Me.chProveedor.Size = New System.Drawing.Size(87, 15)
        Me.chProveedor.TabIndex = 204
        Me.chProveedor.Text = "Proveedor"
        '
        'btnVerAlbaran
        '
        Me.btnVerAlbaran.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerAlbaran.Image = CType(resources.GetObject("btnVerAlbaran.Image"), System.Drawing.Image)
        Me.btnVerAlbaran.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerAlbaran.Location = New System.Drawing.Point(803, 71)
        Me.btnVerAlbaran.Name = "btnVerAlbaran"
        Me.btnVerAlbaran.Size = New System.Drawing.Size(99, 27)
        Me.btnVerAlbaran.TabIndex = 203
        Me.btnVerAlbaran.TabStop = False
        Me.btnVerAlbaran.Text = "Ver Albaran"
        Me.btnVerAlbaran.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbColor
        '
        Me.lbColor.AutoSize = True
        Me.lbColor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbColor.Location = New System.Drawing.Point(415, 6)
        Me.lbColor.Name = "lbColor"
        Me.lbColor.Size = New System.Drawing.Size(47, 13)
        Me.lbColor.TabIndex = 202
        Me.lbColor.Text = "Color :"
        '
        'cbColores
        '
        Me.cbColores.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbColores.FormattingEnabled = True
        Me.cbColores.Location = New System.Drawing.Point(468, 3)
        Me.cbColores.Name = "cbColores"
        Me.cbColores.Size = New System.Drawing.Size(228, 21)
        Me.cbColores.TabIndex = 199
        '
        'lbTalla
        '
        Me.lbTalla.AutoSize = True
        Me.lbTalla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTalla.Location = New System.Drawing.Point(122, 6)
        Me.lbTalla.Name = "lbTalla"
        Me.lbTalla.Size = New System.Drawing.Size(43, 13)
        Me.lbTalla.TabIndex = 201
        Me.lbTalla.Text = "Talla :"
        '
        'cbTallas
        '
        Me.cbTallas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTallas.FormattingEnabled = True
        Me.cbTallas.Location = New System.Drawing.Point(171, 3)
        Me.cbTallas.Name = "cbTallas"
        Me.cbTallas.Size = New System.Drawing.Size(228, 21)
        Me.cbTallas.TabIndex = 198
        '
        'dtDesde
        '
        Me.dtDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde.Location = New System.Drawing.Point(155, 29)
        Me.dtDesde.Name = "dtDesde"
        Me.dtDesde.Size = New System.Drawing.Size(93, 21)
        Me.dtDesde.TabIndex = 192
        Me.dtDesde.Visible = False
        '
        'dtHasta
        '
        Me.dtHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta.Location = New System.Drawing.Point(314, 29)
        Me.dtHasta.Name = "dtHasta"
        Me.dtHasta.Size = New System.Drawing.Size(93, 21)
        Me.dtHasta.TabIndex = 193
        Me.dtHasta.Visible = False
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(260, 34)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(48, 12)
        Me.Label42.TabIndex = 195
        Me.Label42.Text = "Hasta:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label42.Visible = False
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(93, 34)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(60, 12)
        Me.Label43.TabIndex = 194
        Me.Label43.Text = "Desde:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label43.Visible = False
        '
        'chTallasColores
        '
        Me.chTallasColores.AutoSize = True
        Me.chTallasColores.Location = New System.Drawing.Point(23, 57)
        Me.chTallasColores.Name = "chTallasColores"
        Me.chTallasColores.Size = New System.Drawing.Size(100, 17)
        Me.chTallasColores.TabIndex = 143
        Me.chTallasColores.Text = "Tallas y Colores"
        Me.chTallasColores.UseVisualStyleBackColor = True
        '
        'chFecha
        '
        Me.chFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFecha.Location = New System.Drawing.Point(23, 33)
        Me.chFecha.Name = "chFecha"
        Me.chFecha.Size = New System.Drawing.Size(68, 15)
        Me.chFecha.TabIndex = 132
        Me.chFecha.Text = "Fecha"
        '
        'btnVerPedido
        '
        Me.btnVerPedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerPedido.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerPedido.ImageIndex = 15
        Me.btnVerPedido.Location = New System.Drawing.Point(679, 71)
        Me.btnVerPedido.Name = "btnVerPedido"
        Me.btnVerPedido.Size = New System.Drawing.Size(118, 27)
        Me.btnVerPedido.TabIndex = 142
        Me.btnVerPedido.TabStop = False
        Me.btnVerPedido.Text = "Filtrar"
        '
        'tpSalidas
        '
        Me.tpSalidas.Controls.Add(Me.GroupBox5)
        Me.tpSalidas.Location = New System.Drawing.Point(4, 22)
        Me.tpSalidas.Name = "tpSalidas"
        Me.tpSalidas.Size = New System.Drawing.Size(996, 516)
        Me.tpSalidas.TabIndex = 3
        Me.tpSalidas.Text = "Salidas"
        Me.tpSalidas.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TablaArt2)
        Me.GroupBox5.Controls.Add(Me.Panel6)
        Me.GroupBox5.Controls.Add(Me.Panel7)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1000, 520)
        Me.GroupBox5.TabIndex = 8
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Listado de Facturación de Articulos"
        '
        'TablaArt2
        '
        Me.TablaArt2.BackColor = System.Drawing.SystemColors.Info
        Me.TablaArt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaArt2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader10, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader21, Me.ColumnHeader16})
        Me.TablaArt2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaArt2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaArt2.FullRowSelect = True
        Me.TablaArt2.GridLines = True
        Me.TablaArt2.HideSelection = False
        Me.TablaArt2.Location = New System.Drawing.Point(3, 120)
        Me.TablaArt2.MultiSelect = False
        Me.TablaArt2.Name = "TablaArt2"
        Me.TablaArt2.Size = New System.Drawing.Size(994, 339)
        Me.TablaArt2.TabIndex = 141
        Me.TablaArt2.UseCompatibleStateImageBehavior = False
        Me.TablaArt2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Albarán"
        Me.ColumnHeader18.Width = 100
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Fecha"
        Me.ColumnHeader19.Width = 80
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Cliente"
        Me.ColumnHeader10.Width = 380
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Talla"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader13.Width = 0
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Color"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader14.Width = 0
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Cant."
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader15.Width = 85
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Precio"
        Me.ColumnHeader21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader21.Width = 85
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Importe"
        Me.ColumnHeader16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader16.Width = 100
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.lbTotalImp2)
        Me.Panel6.Controls.Add(Me.lbTotalCant2)
        Me.Panel6.Controls.Add(Me.Label23)
        Me.Panel6.Controls.Add(Me.Label24)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(3, 459)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(994, 58)
        Me.Panel6.TabIndex = 144
        '
        'lbTotalImp2
        '
        Me.lbTotalImp2.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalImp2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalImp2.Location = New System.Drawing.Point(746, 15)
        Me.lbTotalImp2.Name = "lbTotalImp2"
        Me.lbTotalImp2.Size = New System.Drawing.Size(97, 19)
        Me.lbTotalImp2.TabIndex = 3
        Me.lbTotalImp2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalCant2
        '
        Me.lbTotalCant2.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalCant2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalCant2.Location = New System.Drawing.Point(523, 16)
        Me.lbTotalCant2.Name = "lbTotalCant2"
        Me.lbTotalCant2.Size = New System.Drawing.Size(88, 19)
        Me.lbTotalCant2.TabIndex = 2
        Me.lbTotalCant2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(669, 18)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(71, 13)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "Total Imp.:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(442, 18)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(75, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Total Cant.:"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.btnBuscarCliente)
        Me.Panel7.Controls.Add(Me.txtCliente)
        Me.Panel7.Controls.Add(Me.chCliente)
        Me.Panel7.Controls.Add(Me.Button2)
        Me.Panel7.Controls.Add(Me.lbColor2)
        Me.Panel7.Controls.Add(Me.cbColores2)
        Me.Panel7.Controls.Add(Me.lbTalla2)
        Me.Panel7.Controls.Add(Me.cbTallas2)
        Me.Panel7.Controls.Add(Me.dtDesde2)
        Me.Panel7.Controls.Add(Me.dtHasta2)
        Me.Panel7.Controls.Add(Me.Label27)
        Me.Panel7.Controls.Add(Me.Label28)
        Me.Panel7.Controls.Add(Me.chTallasColores2)
        Me.Panel7.Controls.Add(Me.chFecha2)
        Me.Panel7.Controls.Add(Me.Button1)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(3, 17)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(994, 103)
        Me.Panel7.TabIndex = 143
        '
        'txtCliente
        '
        Me.txtCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCliente.Location = New System.Drawing.Point(155, 73)
        Me.txtCliente.MaxLength = 150
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(478, 21)
        Me.txtCliente.TabIndex = 206
        Me.txtCliente.Visible = False
        '
        'chCliente
        '
        Me.chCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCliente.Location = New System.Drawing.Point(23, 77)
        Me.chCliente.Name = "chCliente"
        Me.chCliente.Size = New System.Drawing.Size(87, 15)
        Me.chCliente.TabIndex = 205
        Me.chCliente.Text = "Cliente"
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(798, 70)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(99, 27)
        Me.Button2.TabIndex = 204
        Me.Button2.TabStop = False
        Me.Button2.Text = "Ver Albaran"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbColor2
        '
        Me.lbColor2.AutoSize = True
        Me.lbColor2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbColor2.Location = New System.Drawing.Point(415, 6)
        Me.lbColor2.Name = "lbColor2"
        Me.lbColor2.Size = New System.Drawing.Size(47, 13)
        Me.lbColor2.TabIndex = 202
        Me.lbColor2.Text = "Color :"
        '
        'cbColores2
        '
        Me.cbColores2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbColores2.FormattingEnabled = True
        Me.cbColores2.Location = New System.Drawing.Point(468, 3)
        Me.cbColores2.Name = "cbColores2"
        Me.cbColores2.Size = New System.Drawing.Size(228, 21)
        Me.cbColores2.TabIndex = 199
        '
        'lbTalla2
        '
        Me.lbTalla2.AutoSize = True
        Me.lbTalla2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTalla2.Location = New System.Drawing.Point(122, 6)
        Me.lbTalla2.Name = "lbTalla2"
        Me.lbTalla2.Size = New System.Drawing.Size(43, 13)
        Me.lbTalla2.TabIndex = 201
        Me.lbTalla2.Text = "Talla :"
        '
        'cbTallas2
        '
        Me.cbTallas2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTallas2.FormattingEnabled = True
        Me.cbTallas2.Location = New System.Drawing.Point(171, 3)
        Me.cbTallas2.Name = "cbTallas2"
        Me.cbTallas2.Size = New System.Drawing.Size(228, 21)
        Me.cbTallas2.TabIndex = 198
        '
        'dtDesde2
        '
        Me.dtDesde2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde2.Location = New System.Drawing.Point(155, 29)
        Me.dtDesde2.Name = "dtDesde2"
        Me.dtDesde2.Size = New System.Drawing.Size(93, 21)
        Me.dtDesde2.TabIndex = 192
        Me.dtDesde2.Visible = False
        '
        'dtHasta2
        '
        Me.dtHasta2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta2.Location = New System.Drawing.Point(314, 29)
        Me.dtHasta2.Name = "dtHasta2"
        Me.dtHasta2.Size = New System.Drawing.Size(93, 21)
        Me.dtHasta2.TabIndex = 193
        Me.dtHasta2.Visible = False
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(260, 34)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(48, 12)
        Me.Label27.TabIndex = 195
        Me.Label27.Text = "Hasta:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label27.Visible = False
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(93, 34)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(60, 12)
        Me.Label28.TabIndex = 194
        Me.Label28.Text = "Desde:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label28.Visible = False
        '
        'chTallasColores2
        '
        Me.chTallasColores2.AutoSize = True
        Me.chTallasColores2.Location = New System.Drawing.Point(23, 54)
        Me.chTallasColores2.Name = "chTallasColores2"
        Me.chTallasColores2.Size = New System.Drawing.Size(100, 17)
        Me.chTallasColores2.TabIndex = 143
        Me.chTallasColores2.Text = "Tallas y Colores"
        Me.chTallasColores2.UseVisualStyleBackColor = True
        '
        'chFecha2
        '
        Me.chFecha2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFecha2.Location = New System.Drawing.Point(23, 33)
        Me.chFecha2.Name = "chFecha2"
        Me.chFecha2.Size = New System.Drawing.Size(68, 15)
        Me.chFecha2.TabIndex = 132
        Me.chFecha2.Text = "Fecha"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.ImageIndex = 15
        Me.Button1.Location = New System.Drawing.Point(693, 70)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(99, 27)
        Me.Button1.TabIndex = 142
        Me.Button1.TabStop = False
        Me.Button1.Text = "Filtrar"
        '
        'tpRelacionados
        '
        Me.tpRelacionados.Controls.Add(Me.Panel46)
        Me.tpRelacionados.Controls.Add(Me.Panel47)
        Me.tpRelacionados.Location = New System.Drawing.Point(4, 22)
        Me.tpRelacionados.Name = "tpRelacionados"
        Me.tpRelacionados.Size = New System.Drawing.Size(996, 516)
        Me.tpRelacionados.TabIndex = 15
        Me.tpRelacionados.Text = "Web Prestashop"
        Me.tpRelacionados.UseVisualStyleBackColor = True
        '
        'Panel46
        '
        Me.Panel46.Controls.Add(Me.ArbolFamilias)
        Me.Panel46.Controls.Add(Me.Panel44)
        Me.Panel46.Controls.Add(Me.Panel43)
        Me.Panel46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel46.Location = New System.Drawing.Point(590, 0)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(410, 520)
        Me.Panel46.TabIndex = 284
        '
        'ArbolFamilias
        '
        Me.ArbolFamilias.CheckBoxes = True
        Me.ArbolFamilias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ArbolFamilias.Location = New System.Drawing.Point(0, 282)
        Me.ArbolFamilias.Name = "ArbolFamilias"
        Me.ArbolFamilias.Size = New System.Drawing.Size(410, 238)
        Me.ArbolFamilias.TabIndex = 280
        '
        'Panel44
        '
        Me.Panel44.Controls.Add(Me.Label48)
        Me.Panel44.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel44.Location = New System.Drawing.Point(0, 251)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(410, 31)
        Me.Panel44.TabIndex = 283
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(31, 9)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(420, 13)
        Me.Label48.TabIndex = 282
        Me.Label48.Text = "Marque las familias en las que quiere que el artículo aparezca en la web"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel43
        '
        Me.Panel43.Controls.Add(Me.ckExportarAWEB)
        Me.Panel43.Controls.Add(Me.Label44)
        Me.Panel43.Controls.Add(Me.chEnRebajas)
        Me.Panel43.Controls.Add(Me.txtMetaDescripcion)
        Me.Panel43.Controls.Add(Me.btnGenerarMetatags)
        Me.Panel43.Controls.Add(Me.Label45)
        Me.Panel43.Controls.Add(Me.txtUrlAmigable)
        Me.Panel43.Controls.Add(Me.txtMetaKeywords)
        Me.Panel43.Controls.Add(Me.Label47)
        Me.Panel43.Controls.Add(Me.Label46)
        Me.Panel43.Controls.Add(Me.txtMetaTitulo)
        Me.Panel43.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel43.Location = New System.Drawing.Point(0, 0)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(410, 251)
        Me.Panel43.TabIndex = 281
        '
        'ckExportarAWEB
        '
        Me.ckExportarAWEB.AutoSize = True
        Me.ckExportarAWEB.Location = New System.Drawing.Point(18, 19)
        Me.ckExportarAWEB.Name = "ckExportarAWEB"
        Me.ckExportarAWEB.Size = New System.Drawing.Size(102, 17)
        Me.ckExportarAWEB.TabIndex = 269
        Me.ckExportarAWEB.Text = "Exportar a WEB"
        Me.ckExportarAWEB.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(5, 69)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(117, 15)
        Me.Label44.TabIndex = 271
        Me.Label44.Text = "Meta Descripción :"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chEnRebajas
        '
        Me.chEnRebajas.AutoSize = True
        Me.chEnRebajas.Location = New System.Drawing.Point(18, 42)
        Me.chEnRebajas.Name = "chEnRebajas"
        Me.chEnRebajas.Size = New System.Drawing.Size(81, 17)
        Me.chEnRebajas.TabIndex = 279
        Me.chEnRebajas.Text = "En Rebajas"
        Me.chEnRebajas.UseVisualStyleBackColor = True
        '
        'txtMetaDescripcion
        '
        Me.txtMetaDescripcion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMetaDescripcion.Location = New System.Drawing.Point(5, 87)
        Me.txtMetaDescripcion.MaxLength = 255
        Me.txtMetaDescripcion.Name = "txtMetaDescripcion"
        Me.txtMetaDescripcion.Size = New System.Drawing.Size(485, 21)
        Me.txtMetaDescripcion.TabIndex = 270
        '
        'btnGenerarMetatags
        '
        Me.btnGenerarMetatags.Image = CType(resources.GetObject("btnGenerarMetatags.Image"), System.Drawing.Image)
        Me.btnGenerarMetatags.Location = New System.Drawing.Point(176, 13)
        Me.btnGenerarMetatags.Name = "btnGenerarMetatags"
        Me.btnGenerarMetatags.Size = New System.Drawing.Size(172, 26)
        Me.btnGenerarMetatags.TabIndex = 278
        Me.btnGenerarMetatags.Text = "Generar Metatags"
        Me.btnGenerarMetatags.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnGenerarMetatags.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(5, 113)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(117, 15)
        Me.Label45.TabIndex = 273
        Me.Label45.Text = "Meta Keywords :"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUrlAmigable
        '
        Me.txtUrlAmigable.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUrlAmigable.Location = New System.Drawing.Point(5, 218)
        Me.txtUrlAmigable.MaxLength = 128
        Me.txtUrlAmigable.Name = "txtUrlAmigable"
        Me.txtUrlAmigable.Size = New System.Drawing.Size(485, 21)
        Me.txtUrlAmigable.TabIndex = 276
        '
        'txtMetaKeywords
        '
        Me.txtMetaKeywords.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMetaKeywords.Location = New System.Drawing.Point(5, 131)
        Me.txtMetaKeywords.MaxLength = 255
        Me.txtMetaKeywords.Name = "txtMetaKeywords"
        Me.txtMetaKeywords.Size = New System.Drawing.Size(485, 21)
        Me.txtMetaKeywords.TabIndex = 272
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(5, 200)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(117, 15)
        Me.Label47.TabIndex = 277
        Me.Label47.Text = "Url Amigable :"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(5, 157)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(117, 15)
        Me.Label46.TabIndex = 275
        Me.Label46.Text = "Meta Titulo :"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMetaTitulo
        '
        Me.txtMetaTitulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMetaTitulo.Location = New System.Drawing.Point(5, 175)
        Me.txtMetaTitulo.MaxLength = 128
        Me.txtMetaTitulo.Name = "txtMetaTitulo"
        Me.txtMetaTitulo.Size = New System.Drawing.Size(485, 21)
        Me.txtMetaTitulo.TabIndex = 274
        '
        'Panel47
        '
        Me.Panel47.Controls.Add(Me.GroupBox17)
        Me.Panel47.Controls.Add(Me.GroupBox16)
        Me.Panel47.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel47.Location = New System.Drawing.Point(0, 0)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(590, 520)
        Me.Panel47.TabIndex = 285
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.txtDescripcionLargaWEB)
        Me.GroupBox17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox17.Location = New System.Drawing.Point(0, 267)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(590, 253)
        Me.GroupBox17.TabIndex = 251
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Descripción Larga"
        '
        'txtDescripcionLargaWEB
        '
        Me.txtDescripcionLargaWEB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDescripcionLargaWEB.Location = New System.Drawing.Point(3, 17)
        Me.txtDescripcionLargaWEB.Name = "txtDescripcionLargaWEB"
        Me.txtDescripcionLargaWEB.Size = New System.Drawing.Size(584, 233)
        Me.txtDescripcionLargaWEB.TabIndex = 12
        Me.txtDescripcionLargaWEB.Text = ""
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.dgRelacionados)
        Me.GroupBox16.Controls.Add(Me.Panel41)
        Me.GroupBox16.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox16.Enabled = False
        Me.GroupBox16.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(590, 267)
        Me.GroupBox16.TabIndex = 250
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Artículos Relacionados"
        '
        'dgRelacionados
        '
        Me.dgRelacionados.AllowUserToAddRows = False
        Me.dgRelacionados.AllowUserToResizeColumns = False
        Me.dgRelacionados.AllowUserToResizeRows = False
        Me.dgRelacionados.BackgroundColor = System.Drawing.Color.White
        Me.dgRelacionados.ColumnHeadersHeight = 21
        Me.dgRelacionados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgRelacionados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNarticulo, Me.cDescripcion})
        Me.dgRelacionados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgRelacionados.Location = New System.Drawing.Point(3, 17)
        Me.dgRelacionados.Name = "dgRelacionados"
        Me.dgRelacionados.ReadOnly = True
        Me.dgRelacionados.RowHeadersWidth = 43
        Me.dgRelacionados.Size = New System.Drawing.Size(547, 247)
        Me.dgRelacionados.TabIndex = 8
        '
        'cNarticulo
        '
        Me.cNarticulo.HeaderText = "Codigo"
        Me.cNarticulo.Name = "cNarticulo"
        Me.cNarticulo.ReadOnly = True
        '
        'cDescripcion
        '
        Me.cDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cDescripcion.HeaderText = "Nombre"
        Me.cDescripcion.Name = "cDescripcion"
        Me.cDescripcion.ReadOnly = True
        '
        'Panel41
        '
        Me.Panel41.Controls.Add(Me.btnRelacionarArticulosWebEntreSi)
        Me.Panel41.Controls.Add(Me.Button4)
        Me.Panel41.Controls.Add(Me.Button6)
        Me.Panel41.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel41.Location = New System.Drawing.Point(550, 17)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(37, 247)
        Me.Panel41.TabIndex = 0
        '
        'PanelArticuloActual
        '
        Me.PanelArticuloActual.Controls.Add(Me.lbNombre)
        Me.PanelArticuloActual.Controls.Add(Me.lbNArticulo)
        Me.PanelArticuloActual.Controls.Add(Me.btnSiguiente)
        Me.PanelArticuloActual.Controls.Add(Me.Label13)
        Me.PanelArticuloActual.Controls.Add(Me.btnAnterior)
        Me.PanelArticuloActual.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelArticuloActual.Location = New System.Drawing.Point(0, 25)
        Me.PanelArticuloActual.Name = "PanelArticuloActual"
        Me.PanelArticuloActual.Size = New System.Drawing.Size(1000, 47)
        Me.PanelArticuloActual.TabIndex = 1
        '
        'Abrir
        '
        Me.Abrir.FileName = "Facturas"
        Me.Abrir.Filter = "Archivos CSV|*.csv"
        '
        'AbrirVarias
        '
        Me.AbrirVarias.ShowNewFolderButton = False
        '
        'AbrirDocumento
        '
        Me.AbrirDocumento.FileName = "Documento"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "NTarifa"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 5
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "Tarifa"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
    End Sub


End Class
