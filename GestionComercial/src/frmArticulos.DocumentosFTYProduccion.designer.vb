Partial Class frmArticulos
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArticulos))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ColumnHeader7.Text = "Cód."
        Me.ColumnHeader7.Width = 72
        Me.ColumnHeader5.Text = "Pie de imagen"
        Me.ColumnHeader5.Width = 668
        Me.ColumnHeader41.Text = "Principal"
        Me.ColumnHeader41.Width = 0
        Me.ColumnHeader3.Text = "Impresion"
        '
        'imgSecciones
        '
        Me.imgSecciones.ImageStream = CType(resources.GetObject("imgSecciones.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgSecciones.TransparentColor = System.Drawing.Color.Transparent
        Me.imgSecciones.Images.SetKeyName(0, "")
        Me.imgSecciones.Images.SetKeyName(1, "")
        Me.imgSecciones.Images.SetKeyName(2, "")
        Me.imgSecciones.Images.SetKeyName(3, "")
        Me.imgSecciones.Images.SetKeyName(4, "")
        Me.imgSecciones.Images.SetKeyName(5, "")
        Me.imgSecciones.Images.SetKeyName(6, "")
        Me.imgSecciones.Images.SetKeyName(7, "")
        Me.imgSecciones.Images.SetKeyName(8, "")
        '
        'Panel26
        '
        Me.Panel26.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel26.Location = New System.Drawing.Point(0, 46)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(48, 442)
        Me.Panel26.TabIndex = 4
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.btnImportarVarias)
        Me.Panel25.Controls.Add(Me.btnModificarImagen)
        Me.Panel25.Controls.Add(Me.btnAnyadir)
        Me.Panel25.Controls.Add(Me.btnEliminarImagen)
        Me.Panel25.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel25.Location = New System.Drawing.Point(955, 46)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(39, 442)
        Me.Panel25.TabIndex = 3
        '
        'Panel24
        '
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel24.Location = New System.Drawing.Point(0, 488)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(994, 26)
        Me.Panel24.TabIndex = 2
        '
        'Panel23
        '
        Me.Panel23.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel23.Location = New System.Drawing.Point(0, 0)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(994, 46)
        Me.Panel23.TabIndex = 1
        '
        'tpDocumentos
        '
        Me.tpDocumentos.Controls.Add(Me.Panel32)
        Me.tpDocumentos.Controls.Add(Me.Panel31)
        Me.tpDocumentos.Controls.Add(Me.Panel30)
        Me.tpDocumentos.Controls.Add(Me.Panel29)
        Me.tpDocumentos.Controls.Add(Me.Panel28)
        Me.tpDocumentos.Controls.Add(Me.Panel27)
        Me.tpDocumentos.Location = New System.Drawing.Point(4, 22)
        Me.tpDocumentos.Name = "tpDocumentos"
        Me.tpDocumentos.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDocumentos.Size = New System.Drawing.Size(996, 516)
        Me.tpDocumentos.TabIndex = 10
        Me.tpDocumentos.Text = "Documentos"
        Me.tpDocumentos.UseVisualStyleBackColor = True
        '
        'Panel32
        '
        Me.Panel32.Controls.Add(Me.TablaDocumentacion)
        Me.Panel32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel32.Location = New System.Drawing.Point(19, 113)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(942, 396)
        Me.Panel32.TabIndex = 215
        '
        'TablaDocumentacion
        '
        Me.TablaDocumentacion.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader22})
        Me.TablaDocumentacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaDocumentacion.FullRowSelect = True
        Me.TablaDocumentacion.GridLines = True
        Me.TablaDocumentacion.Location = New System.Drawing.Point(0, 0)
        Me.TablaDocumentacion.MultiSelect = False
        Me.TablaDocumentacion.Name = "TablaDocumentacion"
        Me.TablaDocumentacion.Size = New System.Drawing.Size(942, 396)
        Me.TablaDocumentacion.TabIndex = 208
        Me.TablaDocumentacion.UseCompatibleStateImageBehavior = False
        Me.TablaDocumentacion.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ">"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Tipo"
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Descripción"
        Me.ColumnHeader22.Width = 617
        '
        'Panel31
        '
        Me.Panel31.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel31.Location = New System.Drawing.Point(3, 113)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(16, 396)
        Me.Panel31.TabIndex = 214
        '
        'Panel30
        '
        Me.Panel30.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel30.Location = New System.Drawing.Point(3, 509)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(958, 8)
        Me.Panel30.TabIndex = 213
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.btnVerDocumento)
        Me.Panel29.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel29.Location = New System.Drawing.Point(961, 113)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(36, 404)
        Me.Panel29.TabIndex = 212
        '
        'Panel28
        '
        Me.Panel28.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel28.Location = New System.Drawing.Point(3, 105)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(994, 8)
        Me.Panel28.TabIndex = 211
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.GroupBox6)
        Me.Panel27.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel27.Location = New System.Drawing.Point(3, 3)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(994, 102)
        Me.Panel27.TabIndex = 210
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.btnEliminarDocumento)
        Me.GroupBox6.Controls.Add(Me.btnAñadirDocumento)
        Me.GroupBox6.Controls.Add(Me.txtDescripcionDocumento)
        Me.GroupBox6.Controls.Add(Me.Label83)
        Me.GroupBox6.Controls.Add(Me.btnBuscarDocumento)
        Me.GroupBox6.Controls.Add(Me.Label80)
        Me.GroupBox6.Controls.Add(Me.txtPathDocumento)
        Me.GroupBox6.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(856, 87)
        Me.GroupBox6.TabIndex = 209
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Documentacion Asociada"
        '
        'txtDescripcionDocumento
        '
        Me.txtDescripcionDocumento.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcionDocumento.Location = New System.Drawing.Point(106, 25)
        Me.txtDescripcionDocumento.MaxLength = 100
        Me.txtDescripcionDocumento.Name = "txtDescripcionDocumento"
        Me.txtDescripcionDocumento.Size = New System.Drawing.Size(388, 21)
        Me.txtDescripcionDocumento.TabIndex = 204
        '
        'Label83
        '
        Me.Label83.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(17, 27)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(83, 15)
        Me.Label83.TabIndex = 205
        Me.Label83.Text = "Descripción :"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(41, 57)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(59, 13)
        Me.Label80.TabIndex = 199
        Me.Label80.Text = "Archivo :"
        '
        'txtPathDocumento
        '
        Me.txtPathDocumento.Location = New System.Drawing.Point(106, 54)
        Me.txtPathDocumento.Name = "txtPathDocumento"
        Me.txtPathDocumento.ReadOnly = True
        Me.txtPathDocumento.Size = New System.Drawing.Size(621, 21)
        Me.txtPathDocumento.TabIndex = 200
        '
        'tpFT
        '
        Me.tpFT.Controls.Add(Me.Panel33)
        Me.tpFT.Location = New System.Drawing.Point(4, 22)
        Me.tpFT.Name = "tpFT"
        Me.tpFT.Padding = New System.Windows.Forms.Padding(3)
        Me.tpFT.Size = New System.Drawing.Size(996, 516)
        Me.tpFT.TabIndex = 11
        Me.tpFT.Text = "Ficha Técnica"
        Me.tpFT.UseVisualStyleBackColor = True
        '
        'Panel33
        '
        Me.Panel33.Controls.Add(Me.Panel35)
        Me.Panel33.Controls.Add(Me.PanelFTCombinacion)
        Me.Panel33.Controls.Add(Me.PanelFTUnica)
        Me.Panel33.Controls.Add(Me.Panel34)
        Me.Panel33.Controls.Add(Me.Panel36)
        Me.Panel33.Controls.Add(Me.pModificarPlantilla)
        Me.Panel33.Controls.Add(Me.Panel39)
        Me.Panel33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel33.Location = New System.Drawing.Point(3, 3)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(994, 514)
        Me.Panel33.TabIndex = 2
        '
        'Panel35
        '
        Me.Panel35.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel35.Location = New System.Drawing.Point(961, 136)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(33, 352)
        Me.Panel35.TabIndex = 3
        '
        'PanelFTCombinacion
        '
        Me.PanelFTCombinacion.Controls.Add(Me.dgCombinacionesFT)
        Me.PanelFTCombinacion.Location = New System.Drawing.Point(474, 158)
        Me.PanelFTCombinacion.Name = "PanelFTCombinacion"
        Me.PanelFTCombinacion.Size = New System.Drawing.Size(364, 307)
        Me.PanelFTCombinacion.TabIndex = 223
        '
        'dgCombinacionesFT
        '
        Me.dgCombinacionesFT.AllowUserToAddRows = False
        Me.dgCombinacionesFT.AllowUserToDeleteRows = False
        Me.dgCombinacionesFT.AllowUserToResizeColumns = False
        Me.dgCombinacionesFT.AllowUserToResizeRows = False
        Me.dgCombinacionesFT.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCellsExceptHeader
        Me.dgCombinacionesFT.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.dgCombinacionesFT.BackgroundColor = System.Drawing.Color.White
        Me.dgCombinacionesFT.ColumnHeadersHeight = 21
        Me.dgCombinacionesFT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgCombinacionesFT.ContextMenuStrip = Me.MenuCombinacionFT
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgCombinacionesFT.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgCombinacionesFT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgCombinacionesFT.Location = New System.Drawing.Point(0, 0)
        Me.dgCombinacionesFT.Name = "dgCombinacionesFT"
        Me.dgCombinacionesFT.ReadOnly = True
        Me.dgCombinacionesFT.RowHeadersVisible = False
        Me.dgCombinacionesFT.RowHeadersWidth = 43
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgCombinacionesFT.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgCombinacionesFT.Size = New System.Drawing.Size(364, 307)
        Me.dgCombinacionesFT.TabIndex = 7
        '
        'MenuCombinacionFT
        '
        Me.MenuCombinacionFT.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.ToolStripSeparator8, Me.ToolStripMenuItem5, Me.mnuPegarFT})
        Me.MenuCombinacionFT.Name = "MenuCombinacionStock"
        Me.MenuCombinacionFT.Size = New System.Drawing.Size(260, 76)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem4.Image = CType(resources.GetObject("ToolStripMenuItem4.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(259, 22)
        Me.ToolStripMenuItem4.Text = "Modificar FT de la Combinación"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(256, 6)
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Image = CType(resources.GetObject("ToolStripMenuItem5.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(259, 22)
        Me.ToolStripMenuItem5.Text = "Copiar Ficha Técnica Combinación"
        '
        'mnuPegarFT
        '
        Me.mnuPegarFT.Enabled = False
        Me.mnuPegarFT.Image = CType(resources.GetObject("mnuPegarFT.Image"), System.Drawing.Image)
        Me.mnuPegarFT.Name = "mnuPegarFT"
        Me.mnuPegarFT.Size = New System.Drawing.Size(259, 22)
        Me.mnuPegarFT.Text = "Pegar Ficha Técnica Combinación"
        '
        'PanelFTUnica
        '
        Me.PanelFTUnica.Controls.Add(Me.dgListaColumnas)
        Me.PanelFTUnica.Location = New System.Drawing.Point(92, 157)
        Me.PanelFTUnica.Name = "PanelFTUnica"
        Me.PanelFTUnica.Size = New System.Drawing.Size(369, 307)
        Me.PanelFTUnica.TabIndex = 222
        '
        'dgListaColumnas
        '
        Me.dgListaColumnas.AllowDrop = True
        Me.dgListaColumnas.AllowUserToAddRows = False
        Me.dgListaColumnas.AllowUserToResizeRows = False
        Me.dgListaColumnas.BackgroundColor = System.Drawing.Color.White
        Me.dgListaColumnas.ColumnHeadersHeight = 21
        Me.dgListaColumnas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgListaColumnas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cCodigo, Me.cTipo, Me.cNombre, Me.cValor, Me.cValorCombo, Me.cCampoImpresion, Me.cPedir})
        Me.dgListaColumnas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgListaColumnas.Location = New System.Drawing.Point(0, 0)
        Me.dgListaColumnas.Name = "dgListaColumnas"
        Me.dgListaColumnas.RowHeadersWidth = 43
        Me.dgListaColumnas.Size = New System.Drawing.Size(369, 307)
        Me.dgListaColumnas.TabIndex = 221
        '
        'cCodigo
        '
        Me.cCodigo.HeaderText = "Cod."
        Me.cCodigo.Name = "cCodigo"
        Me.cCodigo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCodigo.Visible = False
        '
        'cTipo
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.NullValue = "SI / NO"
        Me.cTipo.DefaultCellStyle = DataGridViewCellStyle3
        Me.cTipo.HeaderText = "Tipo"
        Me.cTipo.Name = "cTipo"
        Me.cTipo.ReadOnly = True
        Me.cTipo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cTipo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cTipo.Visible = False
        Me.cTipo.Width = 120
        '
        'cNombre
        '
        Me.cNombre.HeaderText = "Descripción"
        Me.cNombre.Name = "cNombre"
        Me.cNombre.ReadOnly = True
        Me.cNombre.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNombre.Width = 150
        '
        'cValor
        '
        Me.cValor.HeaderText = "Valor"
        Me.cValor.Name = "cValor"
        Me.cValor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cValor.Width = 350
        '
        'cValorCombo
        '
        Me.cValorCombo.HeaderText = "ValorCombo"
        Me.cValorCombo.Name = "cValorCombo"
        Me.cValorCombo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cValorCombo.Visible = False
        '
        'cCampoImpresion
        '
        Me.cCampoImpresion.HeaderText = "Impresion"
        Me.cCampoImpresion.Items.AddRange(New Object() {"<NINGUNO>", "CAMPO 1", "CAMPO 2", "CAMPO 3", "CAMPO 4", "CAMPO 5", "CAMPO 6", "CAMPO 7", "CAMPO 8", "CAMPO 9", "CAMPO 10", "CAMPO 11", "CAMPO 12", "CAMPO 13", "CAMPO 14", "CAMPO 15", "CAMPO 16", "CAMPO 17", "CAMPO 18", "CAMPO 19", "CAMPO 20", "CAMPO 21", "CAMPO 22", "CAMPO 23", "CAMPO 24", "CAMPO 25", "CAMPO 26", "CAMPO 27", "CAMPO 28", "CAMPO 29", "CAMPO 30", "CAMPO 31", "CAMPO 32", "CAMPO 33", "CAMPO 34", "CAMPO 35", "CAMPO 36", "CAMPO 37", "CAMPO 38", "CAMPO 39", "CAMPO 40", "CAMPO 41", "CAMPO 42", "CAMPO 43", "CAMPO 44", "CAMPO 45", "CAMPO 46", "CAMPO 47", "CAMPO 48", "CAMPO 49", "CAMPO 50", "CAMPO 51", "CAMPO 52", "CAMPO 53", "CAMPO 54", "CAMPO 55", "CAMPO 56", "CAMPO 57", "CAMPO 58", "CAMPO 59", "CAMPO 60", "CAMPO 61", "CAMPO 62", "CAMPO 63", "CAMPO 64", "CAMPO 65", "CAMPO 66", "CAMPO 67", "CAMPO 68", "CAMPO 69", "CAMPO 70", "CAMPO 71", "CAMPO 72", "CAMPO 73", "CAMPO 74", "CAMPO 75", "CAMPO 76", "CAMPO 77", "CAMPO 78", "CAMPO 79", "CAMPO 80", "CAMPO 81", "CAMPO 82", "CAMPO 83", "CAMPO 84", "CAMPO 85", "CAMPO 86", "CAMPO 87", "CAMPO 88", "CAMPO 89", "CAMPO 90", "CAMPO 91", "CAMPO 92", "CAMPO 93", "CAMPO 94", "CAMPO 95", "CAMPO 96", "CAMPO 97", "CAMPO 98", "CAMPO 99", "CAMPO 100"})
        Me.cCampoImpresion.Name = "cCampoImpresion"
        Me.cCampoImpresion.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cCampoImpresion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cCampoImpresion.Width = 120
        '
        'cPedir
        '
        Me.cPedir.HeaderText = "Pedir al Imprimir"
        Me.cPedir.Name = "cPedir"
        Me.cPedir.Width = 120
        '
        'Panel34
        '
        Me.Panel34.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel34.Location = New System.Drawing.Point(0, 136)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(41, 352)
        Me.Panel34.TabIndex = 4
        '
        'Panel36
        '
        Me.Panel36.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel36.Location = New System.Drawing.Point(0, 488)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(994, 26)
        Me.Panel36.TabIndex = 2
        '
        'pModificarPlantilla
        '
        Me.pModificarPlantilla.Controls.Add(Me.GroupBox10)
        Me.pModificarPlantilla.Controls.Add(Me.GroupBox8)
        Me.pModificarPlantilla.Dock = System.Windows.Forms.DockStyle.Top
        Me.pModificarPlantilla.Location = New System.Drawing.Point(0, 22)
        Me.pModificarPlantilla.Name = "pModificarPlantilla"
        Me.pModificarPlantilla.Size = New System.Drawing.Size(994, 114)
        Me.pModificarPlantilla.TabIndex = 1
        Me.pModificarPlantilla.Visible = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.cbPlantillas)
        Me.GroupBox10.Controls.Add(Me.btnDescripciones)
        Me.GroupBox10.Controls.Add(Me.Label30)
        Me.GroupBox10.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox10.Location = New System.Drawing.Point(0, 70)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(994, 41)
        Me.GroupBox10.TabIndex = 5
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Plantilla"
        '
        'cbPlantillas
        '
        Me.cbPlantillas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPlantillas.FormattingEnabled = True
        Me.cbPlantillas.Location = New System.Drawing.Point(115, 14)
        Me.cbPlantillas.Name = "cbPlantillas"
        Me.cbPlantillas.Size = New System.Drawing.Size(244, 21)
        Me.cbPlantillas.TabIndex = 2
        '
        'btnDescripciones
        '
        Me.btnDescripciones.Location = New System.Drawing.Point(611, 14)
        Me.btnDescripciones.Name = "btnDescripciones"
        Me.btnDescripciones.Size = New System.Drawing.Size(191, 24)
        Me.btnDescripciones.TabIndex = 0
        Me.btnDescripciones.Text = "Modificar Descripciones"
        Me.btnDescripciones.UseVisualStyleBackColor = True
        Me.btnDescripciones.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(54, 17)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(56, 13)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "Plantilla:"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.rbFTCombinacion)
        Me.GroupBox8.Controls.Add(Me.rbFTUnica)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox8.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(994, 70)
        Me.GroupBox8.TabIndex = 4
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Datos Generales de la Ficha Técnica"
        '
        'rbFTCombinacion
        '
        Me.rbFTCombinacion.AutoSize = True
        Me.rbFTCombinacion.Enabled = False
        Me.rbFTCombinacion.Location = New System.Drawing.Point(19, 43)
        Me.rbFTCombinacion.Name = "rbFTCombinacion"
        Me.rbFTCombinacion.Size = New System.Drawing.Size(228, 17)
        Me.rbFTCombinacion.TabIndex = 1
        Me.rbFTCombinacion.Text = "Ficha Técnica por Combinación Talla-Color"
        Me.rbFTCombinacion.UseVisualStyleBackColor = True
        '
        'rbFTUnica
        '
        Me.rbFTUnica.AutoSize = True
        Me.rbFTUnica.Checked = True
        Me.rbFTUnica.Enabled = False
        Me.rbFTUnica.Location = New System.Drawing.Point(19, 20)
        Me.rbFTUnica.Name = "rbFTUnica"
        Me.rbFTUnica.Size = New System.Drawing.Size(143, 17)
        Me.rbFTUnica.TabIndex = 0
        Me.rbFTUnica.TabStop = True
        Me.rbFTUnica.Text = "Artículo con Ficha Única"
        Me.rbFTUnica.UseVisualStyleBackColor = True
        '
        'Panel39
        '
        Me.Panel39.Controls.Add(Me.ckModificarPlantilla)
        Me.Panel39.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel39.Location = New System.Drawing.Point(0, 0)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(994, 22)
        Me.Panel39.TabIndex = 224
        '
        'ckModificarPlantilla
        '
        Me.ckModificarPlantilla.AutoSize = True
        Me.ckModificarPlantilla.Location = New System.Drawing.Point(10, 3)
        Me.ckModificarPlantilla.Name = "ckModificarPlantilla"
        Me.ckModificarPlantilla.Size = New System.Drawing.Size(108, 17)
        Me.ckModificarPlantilla.TabIndex = 0
        Me.ckModificarPlantilla.Text = "Modificar Plantilla"
        Me.ckModificarPlantilla.UseVisualStyleBackColor = True
        '
        'tpProduccion
        '
        Me.tpProduccion.Controls.Add(Me.gbEtiquetado)
        Me.tpProduccion.Controls.Add(Me.GroupBox13)
        Me.tpProduccion.Controls.Add(Me.GroupBox12)
        Me.tpProduccion.Location = New System.Drawing.Point(4, 22)
        Me.tpProduccion.Name = "tpProduccion"
        Me.tpProduccion.Size = New System.Drawing.Size(996, 516)
        Me.tpProduccion.TabIndex = 12
        Me.tpProduccion.Text = "Producción"
        Me.tpProduccion.UseVisualStyleBackColor = True
        '
        'gbEtiquetado
        '
        Me.gbEtiquetado.Controls.Add(Me.TabControl2)
        Me.gbEtiquetado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbEtiquetado.Location = New System.Drawing.Point(0, 51)
        Me.gbEtiquetado.Name = "gbEtiquetado"
        Me.gbEtiquetado.Size = New System.Drawing.Size(1000, 109)
        Me.gbEtiquetado.TabIndex = 16
        Me.gbEtiquetado.TabStop = False
        Me.gbEtiquetado.Text = "Etiquetado Envasado"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.tpEnvasado1)
        Me.TabControl2.Controls.Add(Me.tpEnvasado2)
        Me.TabControl2.Controls.Add(Me.tpEnvasado3)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl2.Location = New System.Drawing.Point(3, 17)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(994, 89)
        Me.TabControl2.TabIndex = 231
        '
        'tpEnvasado1
        '
        Me.tpEnvasado1.Controls.Add(Me.dgEnvasado1)
        Me.tpEnvasado1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpEnvasado1.Location = New System.Drawing.Point(4, 22)
        Me.tpEnvasado1.Name = "tpEnvasado1"
        Me.tpEnvasado1.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEnvasado1.Size = New System.Drawing.Size(986, 63)
        Me.tpEnvasado1.TabIndex = 1
        Me.tpEnvasado1.Text = "Envasado1"
        Me.tpEnvasado1.UseVisualStyleBackColor = True
        '
        'dgEnvasado1
        '
        Me.dgEnvasado1.AllowUserToOrderColumns = True
        Me.dgEnvasado1.BackgroundColor = System.Drawing.Color.White
        Me.dgEnvasado1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgEnvasado1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cDiseñoEtiquetaEnvasado1, Me.cNCopiasEnvasado1})
        Me.dgEnvasado1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgEnvasado1.Location = New System.Drawing.Point(3, 3)
        Me.dgEnvasado1.Name = "dgEnvasado1"
        Me.dgEnvasado1.RowHeadersWidth = 43
        Me.dgEnvasado1.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgEnvasado1.Size = New System.Drawing.Size(980, 57)
        Me.dgEnvasado1.TabIndex = 228
        '
        'cDiseñoEtiquetaEnvasado1
        '
        Me.cDiseñoEtiquetaEnvasado1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cDiseñoEtiquetaEnvasado1.DataPropertyName = "Nombre"
        Me.cDiseñoEtiquetaEnvasado1.HeaderText = "Diseño Etiqueta"
        Me.cDiseñoEtiquetaEnvasado1.Name = "cDiseñoEtiquetaEnvasado1"
        '
        'cNCopiasEnvasado1
        '
        Me.cNCopiasEnvasado1.DataPropertyName = "NCopias"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cNCopiasEnvasado1.DefaultCellStyle = DataGridViewCellStyle4
        Me.cNCopiasEnvasado1.HeaderText = "Nº Copias"
        Me.cNCopiasEnvasado1.Name = "cNCopiasEnvasado1"
        Me.cNCopiasEnvasado1.Width = 87
        '
        'tpEnvasado2
        '
        Me.tpEnvasado2.Controls.Add(Me.dgEnvasado2)
        Me.tpEnvasado2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpEnvasado2.Location = New System.Drawing.Point(4, 22)
        Me.tpEnvasado2.Name = "tpEnvasado2"
        Me.tpEnvasado2.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEnvasado2.Size = New System.Drawing.Size(986, 63)
        Me.tpEnvasado2.TabIndex = 2
        Me.tpEnvasado2.Text = "Envasado2"
        Me.tpEnvasado2.UseVisualStyleBackColor = True
        '
        'dgEnvasado2
        '
        Me.dgEnvasado2.AllowUserToOrderColumns = True
        Me.dgEnvasado2.BackgroundColor = System.Drawing.Color.White
        Me.dgEnvasado2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgEnvasado2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cDiseñoEtiquetaEnvasado2, Me.cNCopiasEnvasado2})
        Me.dgEnvasado2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgEnvasado2.Location = New System.Drawing.Point(3, 3)
        Me.dgEnvasado2.Name = "dgEnvasado2"
        Me.dgEnvasado2.RowHeadersWidth = 43
        Me.dgEnvasado2.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgEnvasado2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgEnvasado2.Size = New System.Drawing.Size(980, 57)
        Me.dgEnvasado2.TabIndex = 229
        '
        'cDiseñoEtiquetaEnvasado2
        '
        Me.cDiseñoEtiquetaEnvasado2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cDiseñoEtiquetaEnvasado2.DataPropertyName = "Nombre"
        Me.cDiseñoEtiquetaEnvasado2.HeaderText = "Diseño Etiqueta"
        Me.cDiseñoEtiquetaEnvasado2.Name = "cDiseñoEtiquetaEnvasado2"
        '
        'cNCopiasEnvasado2
        '
        Me.cNCopiasEnvasado2.DataPropertyName = "NCopias"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cNCopiasEnvasado2.DefaultCellStyle = DataGridViewCellStyle5
        Me.cNCopiasEnvasado2.HeaderText = "Nº Copias"
        Me.cNCopiasEnvasado2.Name = "cNCopiasEnvasado2"
        Me.cNCopiasEnvasado2.Width = 87
        '
        'tpEnvasado3
        '
        Me.tpEnvasado3.Controls.Add(Me.dgEnvasado3)
        Me.tpEnvasado3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpEnvasado3.Location = New System.Drawing.Point(4, 22)
        Me.tpEnvasado3.Name = "tpEnvasado3"
        Me.tpEnvasado3.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEnvasado3.Size = New System.Drawing.Size(986, 63)
        Me.tpEnvasado3.TabIndex = 3
        Me.tpEnvasado3.Text = "Envasado3"
        Me.tpEnvasado3.UseVisualStyleBackColor = True
        '
        'dgEnvasado3
        '
        Me.dgEnvasado3.AllowUserToOrderColumns = True
        Me.dgEnvasado3.BackgroundColor = System.Drawing.Color.White
        Me.dgEnvasado3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgEnvasado3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cDiseñoEtiquetaEnvasado3, Me.cNCopiasEnvasado3})
        Me.dgEnvasado3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgEnvasado3.Location = New System.Drawing.Point(3, 3)
        Me.dgEnvasado3.Name = "dgEnvasado3"
        Me.dgEnvasado3.RowHeadersWidth = 43
        Me.dgEnvasado3.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgEnvasado3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgEnvasado3.Size = New System.Drawing.Size(980, 57)
        Me.dgEnvasado3.TabIndex = 229
        '
        'cDiseñoEtiquetaEnvasado3
        '
        Me.cDiseñoEtiquetaEnvasado3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cDiseñoEtiquetaEnvasado3.DataPropertyName = "Nombre"
        Me.cDiseñoEtiquetaEnvasado3.HeaderText = "Diseño Etiqueta"
        Me.cDiseñoEtiquetaEnvasado3.Name = "cDiseñoEtiquetaEnvasado3"
        '
        'cNCopiasEnvasado3
        '
        Me.cNCopiasEnvasado3.DataPropertyName = "NCopias"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cNCopiasEnvasado3.DefaultCellStyle = DataGridViewCellStyle6
        Me.cNCopiasEnvasado3.HeaderText = "Nº Copias"
        Me.cNCopiasEnvasado3.Name = "cNCopiasEnvasado3"
        Me.cNCopiasEnvasado3.Width = 87
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.PanelNivelesSaldoCombinacion)
        Me.GroupBox13.Controls.Add(Me.PanelNivelesSaldoUnica)
        Me.GroupBox13.Controls.Add(Me.Panel45)
        Me.GroupBox13.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox13.Location = New System.Drawing.Point(0, 160)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(1000, 360)
        Me.GroupBox13.TabIndex = 15
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Niveles de Saldo"
        '
        'PanelNivelesSaldoCombinacion
        '
        Me.PanelNivelesSaldoCombinacion.Controls.Add(Me.dgCombinacionesNivelesSaldo)
        Me.PanelNivelesSaldoCombinacion.Location = New System.Drawing.Point(660, 96)
        Me.PanelNivelesSaldoCombinacion.Name = "PanelNivelesSaldoCombinacion"
        Me.PanelNivelesSaldoCombinacion.Size = New System.Drawing.Size(324, 219)
        Me.PanelNivelesSaldoCombinacion.TabIndex = 321
        '
        'dgCombinacionesNivelesSaldo
        '
        Me.dgCombinacionesNivelesSaldo.AllowUserToAddRows = False
        Me.dgCombinacionesNivelesSaldo.AllowUserToDeleteRows = False
        Me.dgCombinacionesNivelesSaldo.AllowUserToResizeColumns = False
        Me.dgCombinacionesNivelesSaldo.AllowUserToResizeRows = False
        Me.dgCombinacionesNivelesSaldo.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCellsExceptHeader
        Me.dgCombinacionesNivelesSaldo.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.dgCombinacionesNivelesSaldo.BackgroundColor = System.Drawing.Color.White
        Me.dgCombinacionesNivelesSaldo.ColumnHeadersHeight = 21
        Me.dgCombinacionesNivelesSaldo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgCombinacionesNivelesSaldo.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgCombinacionesNivelesSaldo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgCombinacionesNivelesSaldo.Location = New System.Drawing.Point(0, 0)
        Me.dgCombinacionesNivelesSaldo.Name = "dgCombinacionesNivelesSaldo"
        Me.dgCombinacionesNivelesSaldo.ReadOnly = True
        Me.dgCombinacionesNivelesSaldo.RowHeadersVisible = False
        Me.dgCombinacionesNivelesSaldo.RowHeadersWidth = 43
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgCombinacionesNivelesSaldo.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.dgCombinacionesNivelesSaldo.Size = New System.Drawing.Size(324, 219)
        Me.dgCombinacionesNivelesSaldo.TabIndex = 319
        '
        'PanelNivelesSaldoUnica
        '
        Me.PanelNivelesSaldoUnica.Controls.Add(Me.dgNivelesSaldo)
        Me.PanelNivelesSaldoUnica.Location = New System.Drawing.Point(75, 91)
        Me.PanelNivelesSaldoUnica.Name = "PanelNivelesSaldoUnica"
        Me.PanelNivelesSaldoUnica.Size = New System.Drawing.Size(539, 224)
        Me.PanelNivelesSaldoUnica.TabIndex = 320
        '
        'dgNivelesSaldo
        '
        Me.dgNivelesSaldo.AllowUserToOrderColumns = True
        Me.dgNivelesSaldo.BackgroundColor = System.Drawing.Color.White
        Me.dgNivelesSaldo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgNivelesSaldo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNivelSaldo, Me.cReferenciaNivelesSaldo, Me.cArticuloNivelesSaldo, Me.cColorNivelesSaldo, Me.cTallaNivelesSaldo})
        Me.dgNivelesSaldo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgNivelesSaldo.Location = New System.Drawing.Point(0, 0)
        Me.dgNivelesSaldo.Name = "dgNivelesSaldo"
        Me.dgNivelesSaldo.RowHeadersWidth = 43
        Me.dgNivelesSaldo.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgNivelesSaldo.Size = New System.Drawing.Size(539, 224)
        Me.dgNivelesSaldo.TabIndex = 314
        '
        'cNivelSaldo
        '
        Me.cNivelSaldo.HeaderText = "Nivel Saldo"
        Me.cNivelSaldo.Name = "cNivelSaldo"
        Me.cNivelSaldo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cNivelSaldo.Width = 150
        '
        'cReferenciaNivelesSaldo
        '
        Me.cReferenciaNivelesSaldo.HeaderText = "Referencia"
        Me.cReferenciaNivelesSaldo.MaxInputLength = 50
        Me.cReferenciaNivelesSaldo.Name = "cReferenciaNivelesSaldo"
        Me.cReferenciaNivelesSaldo.Width = 85
        '
        'cArticuloNivelesSaldo
        '
        Me.cArticuloNivelesSaldo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cArticuloNivelesSaldo.HeaderText = "Artículo"
        Me.cArticuloNivelesSaldo.MaxInputLength = 100
        Me.cArticuloNivelesSaldo.Name = "cArticuloNivelesSaldo"
        '
        'cColorNivelesSaldo
        '
        Me.cColorNivelesSaldo.HeaderText = "Color"
        Me.cColorNivelesSaldo.MaxInputLength = 10
        Me.cColorNivelesSaldo.Name = "cColorNivelesSaldo"
        '
        'cTallaNivelesSaldo
        '
        Me.cTallaNivelesSaldo.HeaderText = "Talla"
        Me.cTallaNivelesSaldo.MaxInputLength = 10
        Me.cTallaNivelesSaldo.Name = "cTallaNivelesSaldo"
        '
        'Panel45
        '
        Me.Panel45.Controls.Add(Me.rbNivelesSaldoUnica)
        Me.Panel45.Controls.Add(Me.rbNivelesSaldoCombinacion)
        Me.Panel45.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel45.Location = New System.Drawing.Point(3, 17)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(994, 49)
        Me.Panel45.TabIndex = 318
        '
        'rbNivelesSaldoUnica
        '
        Me.rbNivelesSaldoUnica.AutoSize = True
        Me.rbNivelesSaldoUnica.Checked = True
        Me.rbNivelesSaldoUnica.Location = New System.Drawing.Point(8, 3)
        Me.rbNivelesSaldoUnica.Name = "rbNivelesSaldoUnica"
        Me.rbNivelesSaldoUnica.Size = New System.Drawing.Size(202, 17)
        Me.rbNivelesSaldoUnica.TabIndex = 316
        Me.rbNivelesSaldoUnica.TabStop = True
        Me.rbNivelesSaldoUnica.Text = "Artículo con Niveles de Saldo Únicos"
        Me.rbNivelesSaldoUnica.UseVisualStyleBackColor = True
        '
        'rbNivelesSaldoCombinacion
        '
        Me.rbNivelesSaldoCombinacion.AutoSize = True
        Me.rbNivelesSaldoCombinacion.Location = New System.Drawing.Point(8, 26)
        Me.rbNivelesSaldoCombinacion.Name = "rbNivelesSaldoCombinacion"
        Me.rbNivelesSaldoCombinacion.Size = New System.Drawing.Size(240, 17)
        Me.rbNivelesSaldoCombinacion.TabIndex = 317
        Me.rbNivelesSaldoCombinacion.Text = "Niveles de Saldo por Combinación Talla-Color"
        Me.rbNivelesSaldoCombinacion.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.cbPlantillaProduccion)
        Me.GroupBox12.Controls.Add(Me.Label41)
        Me.GroupBox12.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox12.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(1000, 51)
        Me.GroupBox12.TabIndex = 14
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Plantilla de Producción"
        '
        'cbPlantillaProduccion
        '
        Me.cbPlantillaProduccion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPlantillaProduccion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPlantillaProduccion.Location = New System.Drawing.Point(144, 20)
        Me.cbPlantillaProduccion.Name = "cbPlantillaProduccion"
        Me.cbPlantillaProduccion.Size = New System.Drawing.Size(288, 21)
        Me.cbPlantillaProduccion.TabIndex = 245
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(8, 22)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(130, 15)
        Me.Label41.TabIndex = 246
        Me.Label41.Text = "Plantilla Producción:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tpCalidad
        '
        Me.tpCalidad.Controls.Add(Me.Panel48)
        Me.tpCalidad.Location = New System.Drawing.Point(4, 22)
        Me.tpCalidad.Name = "tpCalidad"
        Me.tpCalidad.Size = New System.Drawing.Size(996, 516)
        Me.tpCalidad.TabIndex = 16
        Me.tpCalidad.Text = "Calidad"
        Me.tpCalidad.UseVisualStyleBackColor = True
        '
        'Panel48
        '
        Me.Panel48.Controls.Add(Me.Panel49)
        Me.Panel48.Controls.Add(Me.PanelCalidadCombinacion)
        Me.Panel48.Controls.Add(Me.PanelCalidadUnica)
        Me.Panel48.Controls.Add(Me.Panel52)
        Me.Panel48.Controls.Add(Me.Panel53)
        Me.Panel48.Controls.Add(Me.pModificarPlantillaCalidad)
        Me.Panel48.Controls.Add(Me.Panel55)
        Me.Panel48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel48.Location = New System.Drawing.Point(0, 0)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(1000, 520)
        Me.Panel48.TabIndex = 3
        '
        'Panel49
        '
        Me.Panel49.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel49.Location = New System.Drawing.Point(967, 136)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(33, 358)
        Me.Panel49.TabIndex = 3
        '
        'PanelCalidadCombinacion
        '
        Me.PanelCalidadCombinacion.Controls.Add(Me.dgCombinacionesCalidad)
        Me.PanelCalidadCombinacion.Location = New System.Drawing.Point(474, 158)
        Me.PanelCalidadCombinacion.Name = "PanelCalidadCombinacion"
        Me.PanelCalidadCombinacion.Size = New System.Drawing.Size(364, 306)
        Me.PanelCalidadCombinacion.TabIndex = 223
        '
        'dgCombinacionesCalidad
        '
        Me.dgCombinacionesCalidad.AllowUserToAddRows = False
        Me.dgCombinacionesCalidad.AllowUserToDeleteRows = False
        Me.dgCombinacionesCalidad.AllowUserToResizeColumns = False
        Me.dgCombinacionesCalidad.AllowUserToResizeRows = False
        Me.dgCombinacionesCalidad.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCellsExceptHeader
        Me.dgCombinacionesCalidad.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.dgCombinacionesCalidad.BackgroundColor = System.Drawing.Color.White
        Me.dgCombinacionesCalidad.ColumnHeadersHeight = 21
        Me.dgCombinacionesCalidad.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgCombinacionesCalidad.ContextMenuStrip = Me.MenuCombinacionFT
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgCombinacionesCalidad.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgCombinacionesCalidad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgCombinacionesCalidad.Location = New System.Drawing.Point(0, 0)
        Me.dgCombinacionesCalidad.Name = "dgCombinacionesCalidad"
        Me.dgCombinacionesCalidad.ReadOnly = True
        Me.dgCombinacionesCalidad.RowHeadersVisible = False
        Me.dgCombinacionesCalidad.RowHeadersWidth = 43
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgCombinacionesCalidad.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.dgCombinacionesCalidad.Size = New System.Drawing.Size(364, 306)
        Me.dgCombinacionesCalidad.TabIndex = 7
        '
        'PanelCalidadUnica
        '
        Me.PanelCalidadUnica.Controls.Add(Me.dgListaColumnasCalidad)
        Me.PanelCalidadUnica.Location = New System.Drawing.Point(92, 157)
        Me.PanelCalidadUnica.Name = "PanelCalidadUnica"
        Me.PanelCalidadUnica.Size = New System.Drawing.Size(369, 307)
        Me.PanelCalidadUnica.TabIndex = 222
        '
        'dgListaColumnasCalidad
        '
        Me.dgListaColumnasCalidad.AllowDrop = True
        Me.dgListaColumnasCalidad.AllowUserToAddRows = False
        Me.dgListaColumnasCalidad.AllowUserToResizeRows = False
        Me.dgListaColumnasCalidad.BackgroundColor = System.Drawing.Color.White
        Me.dgListaColumnasCalidad.ColumnHeadersHeight = 21
        Me.dgListaColumnasCalidad.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgListaColumnasCalidad.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn72, Me.DataGridViewTextBoxColumn73, Me.DataGridViewTextBoxColumn74, Me.DataGridViewTextBoxColumn75, Me.DataGridViewTextBoxColumn76, Me.DataGridViewComboBoxColumn1, Me.DataGridViewCheckBoxColumn1})
        Me.dgListaColumnasCalidad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgListaColumnasCalidad.Location = New System.Drawing.Point(0, 0)
        Me.dgListaColumnasCalidad.Name = "dgListaColumnasCalidad"
        Me.dgListaColumnasCalidad.RowHeadersWidth = 43
        Me.dgListaColumnasCalidad.Size = New System.Drawing.Size(369, 307)
        Me.dgListaColumnasCalidad.TabIndex = 221
        '
        'DataGridViewTextBoxColumn72
        '
        Me.DataGridViewTextBoxColumn72.HeaderText = "Cod."
        Me.DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        Me.DataGridViewTextBoxColumn72.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn72.Visible = False
        '
        'DataGridViewTextBoxColumn73
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.NullValue = "SI / NO"
        Me.DataGridViewTextBoxColumn73.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn73.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
        Me.DataGridViewTextBoxColumn73.ReadOnly = True
        Me.DataGridViewTextBoxColumn73.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn73.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn73.Visible = False
        Me.DataGridViewTextBoxColumn73.Width = 120
        '
        'DataGridViewTextBoxColumn74
        '
        Me.DataGridViewTextBoxColumn74.HeaderText = "Descripción"
        Me.DataGridViewTextBoxColumn74.Name = "DataGridViewTextBoxColumn74"
        Me.DataGridViewTextBoxColumn74.ReadOnly = True
        Me.DataGridViewTextBoxColumn74.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn74.Width = 150
        '
        'DataGridViewTextBoxColumn75
        '
        Me.DataGridViewTextBoxColumn75.HeaderText = "Valor"
    End Sub

End Class
