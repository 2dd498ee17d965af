Partial Class frmArticulos
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArticulos))
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()

        Me.mnuEliminarCombinacion.Name = "mnuEliminarCombinacion"
        Me.mnuEliminarCombinacion.Size = New System.Drawing.Size(297, 22)
        Me.mnuEliminarCombinacion.Text = "Eliminar las Combinaciones Seleccionadas"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = CType(resources.GetObject("ToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(297, 22)
        Me.ToolStripMenuItem3.Text = "Añadir etiquetas a la cola de impresión"

        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.cbAlmacen)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 17)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(994, 40)
        Me.Panel3.TabIndex = 0
        '
        'cbAlmacen
        '
        Me.cbAlmacen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAlmacen.FormattingEnabled = True
        Me.cbAlmacen.Location = New System.Drawing.Point(151, 8)
        Me.cbAlmacen.Name = "cbAlmacen"
        Me.cbAlmacen.Size = New System.Drawing.Size(405, 21)
        Me.cbAlmacen.TabIndex = 0
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(33, 11)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(112, 13)
        Me.Label22.TabIndex = 208
        Me.Label22.Text = "Mostrar Almacén :"
        '
        'tpPrecios
        '
        Me.tpPrecios.Controls.Add(Me.Panel11)
        Me.tpPrecios.Controls.Add(Me.gbDatosGeneralesPrecios)
        Me.tpPrecios.Location = New System.Drawing.Point(4, 22)
        Me.tpPrecios.Name = "tpPrecios"
        Me.tpPrecios.Size = New System.Drawing.Size(996, 516)
        Me.tpPrecios.TabIndex = 4
        Me.tpPrecios.Text = "Precios"
        Me.tpPrecios.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.scPrecios)
        Me.Panel11.Controls.Add(Me.Panel42)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(0, 74)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(1000, 446)
        Me.Panel11.TabIndex = 13
        '
        'scPrecios
        '
        Me.scPrecios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scPrecios.Location = New System.Drawing.Point(0, 87)
        Me.scPrecios.Name = "scPrecios"
        Me.scPrecios.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'scPrecios.Panel1
        '
        Me.scPrecios.Panel1.Controls.Add(Me.gbEscandallo)
        Me.scPrecios.Panel1.Controls.Add(Me.gbCombinacionEscandallo)
        '
        'scPrecios.Panel2
        '
        Me.scPrecios.Panel2.Controls.Add(Me.gbPrecioUnico)
        Me.scPrecios.Panel2.Controls.Add(Me.gbPreciosCombinaciones)
        Me.scPrecios.Size = New System.Drawing.Size(1000, 359)
        Me.scPrecios.SplitterDistance = 69
        Me.scPrecios.TabIndex = 15
        '
        'gbEscandallo
        '
        Me.gbEscandallo.Controls.Add(Me.txtCantidadVariosEscandallo)
        Me.gbEscandallo.Controls.Add(Me.ckEscandalloVarios)
        Me.gbEscandallo.Controls.Add(Me.PanelEscandalloUnico)
        Me.gbEscandallo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbEscandallo.Location = New System.Drawing.Point(0, 0)
        Me.gbEscandallo.Name = "gbEscandallo"
        Me.gbEscandallo.Size = New System.Drawing.Size(1000, 69)
        Me.gbEscandallo.TabIndex = 13
        Me.gbEscandallo.TabStop = False
        Me.gbEscandallo.Text = "Escandallo"
        '
        'txtCantidadVariosEscandallo
        '
        Me.txtCantidadVariosEscandallo.BackColor = System.Drawing.Color.White
        Me.txtCantidadVariosEscandallo.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantidadVariosEscandallo.Location = New System.Drawing.Point(773, 0)
        Me.txtCantidadVariosEscandallo.MaxLength = 50
        Me.txtCantidadVariosEscandallo.Name = "txtCantidadVariosEscandallo"
        Me.txtCantidadVariosEscandallo.Size = New System.Drawing.Size(86, 18)
        Me.txtCantidadVariosEscandallo.TabIndex = 236
        Me.txtCantidadVariosEscandallo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCantidadVariosEscandallo.Visible = False
        '
        'ckEscandalloVarios
        '
        Me.ckEscandalloVarios.AutoSize = True
        Me.ckEscandalloVarios.BackColor = System.Drawing.Color.White
        Me.ckEscandalloVarios.Location = New System.Drawing.Point(557, 1)
        Me.ckEscandalloVarios.Name = "ckEscandalloVarios"
        Me.ckEscandalloVarios.Size = New System.Drawing.Size(183, 17)
        Me.ckEscandalloVarios.TabIndex = 235
        Me.ckEscandalloVarios.Text = "Calcular para diferentes unidades"
        Me.ckEscandalloVarios.UseVisualStyleBackColor = False
        '
        'PanelEscandalloUnico
        '
        Me.PanelEscandalloUnico.Controls.Add(Me.pEscandalloVarios)
        Me.PanelEscandalloUnico.Controls.Add(Me.dgEscandallo)
        Me.PanelEscandalloUnico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEscandalloUnico.Location = New System.Drawing.Point(3, 16)
        Me.PanelEscandalloUnico.Name = "PanelEscandalloUnico"
        Me.PanelEscandalloUnico.Size = New System.Drawing.Size(994, 50)
        Me.PanelEscandalloUnico.TabIndex = 225
        '
        'pEscandalloVarios
        '
        Me.pEscandalloVarios.Controls.Add(Me.dgEscandalloVarios)
        Me.pEscandalloVarios.Controls.Add(Me.Panel38)
        Me.pEscandalloVarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pEscandalloVarios.Location = New System.Drawing.Point(509, 0)
        Me.pEscandalloVarios.Name = "pEscandalloVarios"
        Me.pEscandalloVarios.Size = New System.Drawing.Size(485, 50)
        Me.pEscandalloVarios.TabIndex = 222
        Me.pEscandalloVarios.Visible = False
        '
        'dgEscandalloVarios
        '
        Me.dgEscandalloVarios.AllowDrop = True
        Me.dgEscandalloVarios.AllowUserToAddRows = False
        Me.dgEscandalloVarios.AllowUserToResizeRows = False
        Me.dgEscandalloVarios.ColumnHeadersHeight = 21
        Me.dgEscandalloVarios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgEscandalloVarios.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cCodEscandalloVarios, Me.cTipoEscandalloVarios, Me.cDescripcionEscandalloVarios, Me.cPorcentajeEscandalloVarios, Me.cValorEscandalloVarios, Me.cCantidadEscandalloVarios, Me.cSubtotalEscandalloVarios})
        Me.dgEscandalloVarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgEscandalloVarios.Location = New System.Drawing.Point(45, 0)
        Me.dgEscandalloVarios.Name = "dgEscandalloVarios"
        Me.dgEscandalloVarios.RowHeadersVisible = False
        Me.dgEscandalloVarios.RowHeadersWidth = 43
        Me.dgEscandalloVarios.Size = New System.Drawing.Size(440, 50)
        Me.dgEscandalloVarios.TabIndex = 222
        '
        'cCodEscandalloVarios
        '
        Me.cCodEscandalloVarios.HeaderText = "Cod."
        Me.cCodEscandalloVarios.Name = "cCodEscandalloVarios"
        Me.cCodEscandalloVarios.ReadOnly = True
        Me.cCodEscandalloVarios.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCodEscandalloVarios.Visible = False
        '
        'cTipoEscandalloVarios
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.NullValue = "SI / NO"
        Me.cTipoEscandalloVarios.DefaultCellStyle = DataGridViewCellStyle17
        Me.cTipoEscandalloVarios.HeaderText = "Tipo"
        Me.cTipoEscandalloVarios.Name = "cTipoEscandalloVarios"
        Me.cTipoEscandalloVarios.ReadOnly = True
        Me.cTipoEscandalloVarios.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cTipoEscandalloVarios.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cTipoEscandalloVarios.Visible = False
        Me.cTipoEscandalloVarios.Width = 120
        '
        'cDescripcionEscandalloVarios
        '
        Me.cDescripcionEscandalloVarios.HeaderText = "Descripción"
        Me.cDescripcionEscandalloVarios.Name = "cDescripcionEscandalloVarios"
        Me.cDescripcionEscandalloVarios.ReadOnly = True
        Me.cDescripcionEscandalloVarios.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cDescripcionEscandalloVarios.Width = 150
        '
        'cPorcentajeEscandalloVarios
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPorcentajeEscandalloVarios.DefaultCellStyle = DataGridViewCellStyle18
        Me.cPorcentajeEscandalloVarios.HeaderText = "Porc. (%)"
        Me.cPorcentajeEscandalloVarios.Name = "cPorcentajeEscandalloVarios"
        Me.cPorcentajeEscandalloVarios.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cPorcentajeEscandalloVarios.Width = 80
        '
        'cValorEscandalloVarios
        '
        DataGridViewCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cValorEscandalloVarios.DefaultCellStyle = DataGridViewCellStyle
        Me.cValorEscandalloVarios.HeaderText = "Valor"
        Me.cValorEscandalloVarios.Name = "cValorEscandalloVarios"
        Me.cValorEscandalloVarios.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cValorEscandalloVarios.Width = 80
        '
        'cCantidadEscandalloVarios
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadEscandalloVarios.DefaultCellStyle = DataGridViewCellStyle19
        Me.cCantidadEscandalloVarios.HeaderText = "Cantidad"
        Me.cCantidadEscandalloVarios.Name = "cCantidadEscandalloVarios"
        Me.cCantidadEscandalloVarios.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCantidadEscandalloVarios.Width = 80
        '
        'cSubtotalEscandalloVarios
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cSubtotalEscandalloVarios.DefaultCellStyle = DataGridViewCellStyle21
        Me.cSubtotalEscandalloVarios.HeaderText = "Subtotal"
        Me.cSubtotalEscandalloVarios.Name = "cSubtotalEscandalloVarios"
        Me.cSubtotalEscandalloVarios.ReadOnly = True
        Me.cSubtotalEscandalloVarios.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cSubtotalEscandalloVarios.Width = 80
        '
        'Panel38
        '
        Me.Panel38.Controls.Add(Me.btnCalcularUnico)
        Me.Panel38.Controls.Add(Me.btnCalcularVarios)
        Me.Panel38.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel38.Location = New System.Drawing.Point(0, 0)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(45, 50)
        Me.Panel38.TabIndex = 226
        '
        'btnCalcularUnico
        '
        Me.btnCalcularUnico.Location = New System.Drawing.Point(6, 72)
        Me.btnCalcularUnico.Name = "btnCalcularUnico"
        Me.btnCalcularUnico.Size = New System.Drawing.Size(33, 31)
        Me.btnCalcularUnico.TabIndex = 224
        Me.btnCalcularUnico.Text = "<-"
        Me.btnCalcularUnico.UseVisualStyleBackColor = True
        '
        'btnCalcularVarios
        '
        Me.btnCalcularVarios.Location = New System.Drawing.Point(6, 35)
        Me.btnCalcularVarios.Name = "btnCalcularVarios"
        Me.btnCalcularVarios.Size = New System.Drawing.Size(33, 31)
        Me.btnCalcularVarios.TabIndex = 223
        Me.btnCalcularVarios.Text = "->"
        Me.btnCalcularVarios.UseVisualStyleBackColor = True
        '
        'dgEscandallo
        '
        Me.dgEscandallo.AllowDrop = True
        Me.dgEscandallo.AllowUserToAddRows = False
        Me.dgEscandallo.AllowUserToResizeRows = False
        Me.dgEscandallo.ColumnHeadersHeight = 21
        Me.dgEscandallo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgEscandallo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cCodEscandallo, Me.cTipoEscandallo, Me.cDescripcionEscandallo, Me.cPorcentajeEscandallo, Me.cValorEscandallo, Me.cCantidadEsc, Me.cSubtotal})
        Me.dgEscandallo.Dock = System.Windows.Forms.DockStyle.Left
        Me.dgEscandallo.Location = New System.Drawing.Point(0, 0)
        Me.dgEscandallo.Name = "dgEscandallo"
        Me.dgEscandallo.RowHeadersVisible = False
        Me.dgEscandallo.RowHeadersWidth = 43
        Me.dgEscandallo.Size = New System.Drawing.Size(509, 50)
        Me.dgEscandallo.TabIndex = 221
        '
        'cCodEscandallo
        '
        Me.cCodEscandallo.HeaderText = "Cod."
        Me.cCodEscandallo.Name = "cCodEscandallo"
        Me.cCodEscandallo.ReadOnly = True
        Me.cCodEscandallo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCodEscandallo.Visible = False
        '
        'cTipoEscandallo
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.NullValue = "SI / NO"
        Me.cTipoEscandallo.DefaultCellStyle = DataGridViewCellStyle20
        Me.cTipoEscandallo.HeaderText = "Tipo"
        Me.cTipoEscandallo.Name = "cTipoEscandallo"
        Me.cTipoEscandallo.ReadOnly = True
        Me.cTipoEscandallo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cTipoEscandallo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cTipoEscandallo.Visible = False
        Me.cTipoEscandallo.Width = 120
        '
        'cDescripcionEscandallo
        '
        Me.cDescripcionEscandallo.HeaderText = "Descripción"
        Me.cDescripcionEscandallo.Name = "cDescripcionEscandallo"
        Me.cDescripcionEscandallo.ReadOnly = True
        Me.cDescripcionEscandallo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cDescripcionEscandallo.Width = 150
        '
        'cPorcentajeEscandallo
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPorcentajeEscandallo.DefaultCellStyle = DataGridViewCellStyle22
        Me.cPorcentajeEscandallo.HeaderText = "Porc. (%)"
        Me.cPorcentajeEscandallo.Name = "cPorcentajeEscandallo"
        Me.cPorcentajeEscandallo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cPorcentajeEscandallo.Width = 80
        '
        'cValorEscandallo
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cValorEscandallo.DefaultCellStyle = DataGridViewCellStyle23
        Me.cValorEscandallo.HeaderText = "Valor"
        Me.cValorEscandallo.Name = "cValorEscandallo"
        Me.cValorEscandallo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cValorEscandallo.Width = 80
        '
        'cCantidadEsc
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadEsc.DefaultCellStyle = DataGridViewCellStyle24
        Me.cCantidadEsc.HeaderText = "Cantidad"
        Me.cCantidadEsc.Name = "cCantidadEsc"
        Me.cCantidadEsc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCantidadEsc.Width = 80
        '
        'cSubtotal
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cSubtotal.DefaultCellStyle = DataGridViewCellStyle25
        Me.cSubtotal.HeaderText = "Subtotal"
        Me.cSubtotal.Name = "cSubtotal"
        Me.cSubtotal.ReadOnly = True
        Me.cSubtotal.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cSubtotal.Width = 80
        '
        'gbCombinacionEscandallo
        '
        Me.gbCombinacionEscandallo.Controls.Add(Me.PanelEscandalloCombinacion)
        Me.gbCombinacionEscandallo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbCombinacionEscandallo.Location = New System.Drawing.Point(0, 0)
        Me.gbCombinacionEscandallo.Name = "gbCombinacionEscandallo"
        Me.gbCombinacionEscandallo.Size = New System.Drawing.Size(1000, 69)
        Me.gbCombinacionEscandallo.TabIndex = 14
        Me.gbCombinacionEscandallo.TabStop = False
        Me.gbCombinacionEscandallo.Text = "Combinacion Escandallo"
        '
        'PanelEscandalloCombinacion
        '
        Me.PanelEscandalloCombinacion.Controls.Add(Me.dgCombinacionesEscandallo)
        Me.PanelEscandalloCombinacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEscandalloCombinacion.Location = New System.Drawing.Point(3, 17)
        Me.PanelEscandalloCombinacion.Name = "PanelEscandalloCombinacion"
        Me.PanelEscandalloCombinacion.Size = New System.Drawing.Size(994, 49)
        Me.PanelEscandalloCombinacion.TabIndex = 226
        '
        'dgCombinacionesEscandallo
        '
        Me.dgCombinacionesEscandallo.AllowUserToAddRows = False
        Me.dgCombinacionesEscandallo.AllowUserToDeleteRows = False
        Me.dgCombinacionesEscandallo.AllowUserToResizeColumns = False
        Me.dgCombinacionesEscandallo.AllowUserToResizeRows = False
        Me.dgCombinacionesEscandallo.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCellsExceptHeader
        Me.dgCombinacionesEscandallo.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.dgCombinacionesEscandallo.BackgroundColor = System.Drawing.Color.White
        Me.dgCombinacionesEscandallo.ColumnHeadersHeight = 21
        Me.dgCombinacionesEscandallo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgCombinacionesEscandallo.ContextMenuStrip = Me.MenuCombinacionEscandallo
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgCombinacionesEscandallo.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgCombinacionesEscandallo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgCombinacionesEscandallo.Location = New System.Drawing.Point(0, 0)
        Me.dgCombinacionesEscandallo.Name = "dgCombinacionesEscandallo"
        Me.dgCombinacionesEscandallo.ReadOnly = True
        Me.dgCombinacionesEscandallo.RowHeadersVisible = False
        Me.dgCombinacionesEscandallo.RowHeadersWidth = 43
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgCombinacionesEscandallo.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgCombinacionesEscandallo.Size = New System.Drawing.Size(994, 49)
        Me.dgCombinacionesEscandallo.TabIndex = 7
        '
        'MenuCombinacionEscandallo
        '
        Me.MenuCombinacionEscandallo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripSeparator7, Me.ToolStripMenuItem2, Me.mnuPegarEscandallo})
        Me.MenuCombinacionEscandallo.Name = "MenuCombinacionStock"
        Me.MenuCombinacionEscandallo.Size = New System.Drawing.Size(294, 76)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(293, 22)
        Me.ToolStripMenuItem1.Text = "Modificar Escandallo de la Combinación"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(290, 6)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(293, 22)
        Me.ToolStripMenuItem2.Text = "Copiar Escandallo Combinación"
        '
        'mnuPegarEscandallo
        '
        Me.mnuPegarEscandallo.Enabled = False
        Me.mnuPegarEscandallo.Image = CType(resources.GetObject("mnuPegarEscandallo.Image"), System.Drawing.Image)
        Me.mnuPegarEscandallo.Name = "mnuPegarEscandallo"
        Me.mnuPegarEscandallo.Size = New System.Drawing.Size(293, 22)
        Me.mnuPegarEscandallo.Text = "Pegar Escandallo Combinación"
        '
        'gbPrecioUnico
        '
        Me.gbPrecioUnico.Controls.Add(Me.gbTarifas)
        Me.gbPrecioUnico.Controls.Add(Me.gbPrecioCosteUnicoPrecios)
        Me.gbPrecioUnico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbPrecioUnico.Location = New System.Drawing.Point(0, 0)
        Me.gbPrecioUnico.Name = "gbPrecioUnico"
        Me.gbPrecioUnico.Size = New System.Drawing.Size(1000, 286)
        Me.gbPrecioUnico.TabIndex = 14
        Me.gbPrecioUnico.TabStop = False
        Me.gbPrecioUnico.Text = "Precio de Coste y tarifas"
        '
        'gbTarifas
        '
        Me.gbTarifas.Controls.Add(Me.dgTarifas)
        Me.gbTarifas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbTarifas.Location = New System.Drawing.Point(3, 67)
        Me.gbTarifas.Name = "gbTarifas"
        Me.gbTarifas.Size = New System.Drawing.Size(994, 216)
        Me.gbTarifas.TabIndex = 3
        Me.gbTarifas.TabStop = False
        Me.gbTarifas.Text = "Tarifas de la Combinación Seleccionada"
        '
        'dgTarifas
        '
        Me.dgTarifas.AllowUserToAddRows = False
        Me.dgTarifas.AllowUserToDeleteRows = False
        Me.dgTarifas.AllowUserToResizeColumns = False
        Me.dgTarifas.AllowUserToResizeRows = False
        Me.dgTarifas.BackgroundColor = System.Drawing.Color.White
        Me.dgTarifas.ColumnHeadersHeight = 21
        Me.dgTarifas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgTarifas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNTarifa, Me.cReferenciaTarifa, Me.cNomTarifa, Me.cFijarPrecio, Me.cBeneficioDivisaTarifa, Me.cBeneficioPorcTarifa, Me.cPrecioTarifa, Me.cPrecioConIvaTarifa, Me.cPrecioOfertaTarifa, Me.cOfertaActivaTarifa})
        Me.dgTarifas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgTarifas.Location = New System.Drawing.Point(3, 17)
        Me.dgTarifas.Name = "dgTarifas"
        Me.dgTarifas.RowHeadersVisible = False
        Me.dgTarifas.RowHeadersWidth = 43
        Me.dgTarifas.Size = New System.Drawing.Size(988, 196)
        Me.dgTarifas.TabIndex = 7
        '
        'cNTarifa
        '
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cNTarifa.DefaultCellStyle = DataGridViewCellStyle26
        Me.cNTarifa.Frozen = True
        Me.cNTarifa.HeaderText = "Nº Tarifa"
        Me.cNTarifa.Name = "cNTarifa"
        Me.cNTarifa.ReadOnly = True
        Me.cNTarifa.Visible = False
        Me.cNTarifa.Width = 80
        '
        'cReferenciaTarifa
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cReferenciaTarifa.DefaultCellStyle = DataGridViewCellStyle6
        Me.cReferenciaTarifa.Frozen = True
        Me.cReferenciaTarifa.HeaderText = "Referencia"
        Me.cReferenciaTarifa.Name = "cReferenciaTarifa"
        Me.cReferenciaTarifa.ReadOnly = True
        '
        'cNomTarifa
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cNomTarifa.DefaultCellStyle = DataGridViewCellStyle7
        Me.cNomTarifa.Frozen = True
        Me.cNomTarifa.HeaderText = "Tarifa"
        Me.cNomTarifa.Name = "cNomTarifa"
        Me.cNomTarifa.ReadOnly = True
        Me.cNomTarifa.Width = 280
        '
        'cFijarPrecio
        '
        Me.cFijarPrecio.Frozen = True
        Me.cFijarPrecio.HeaderText = "Fijar Precio"
        Me.cFijarPrecio.Name = "cFijarPrecio"
        Me.cFijarPrecio.ReadOnly = True
        Me.cFijarPrecio.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cFijarPrecio.ToolTipText = "Realizar operaciones cálculo tarifa"
        Me.cFijarPrecio.Width = 85
        '
        'cBeneficioDivisaTarifa
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        Me.cBeneficioDivisaTarifa.DefaultCellStyle = DataGridViewCellStyle8
        Me.cBeneficioDivisaTarifa.HeaderText = "Beneficio"
        Me.cBeneficioDivisaTarifa.Name = "cBeneficioDivisaTarifa"
        Me.cBeneficioDivisaTarifa.ReadOnly = True
        Me.cBeneficioDivisaTarifa.Width = 80
        '
        'cBeneficioPorcTarifa
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        Me.cBeneficioPorcTarifa.DefaultCellStyle = DataGridViewCellStyle9
        Me.cBeneficioPorcTarifa.HeaderText = "Benef. %"
        Me.cBeneficioPorcTarifa.Name = "cBeneficioPorcTarifa"
        Me.cBeneficioPorcTarifa.ReadOnly = True
        Me.cBeneficioPorcTarifa.Width = 80
        '
        'cPrecioTarifa
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecioTarifa.DefaultCellStyle = DataGridViewCellStyle10
        Me.cPrecioTarifa.HeaderText = "Precio"
        Me.cPrecioTarifa.Name = "cPrecioTarifa"
        Me.cPrecioTarifa.ReadOnly = True
        '
        'cPrecioConIvaTarifa
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecioConIvaTarifa.DefaultCellStyle = DataGridViewCellStyle11
        Me.cPrecioConIvaTarifa.HeaderText = "Precio Con IVA"
        Me.cPrecioConIvaTarifa.Name = "cPrecioConIvaTarifa"
        '
        'cPrecioOfertaTarifa
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecioOfertaTarifa.DefaultCellStyle = DataGridViewCellStyle12
        Me.cPrecioOfertaTarifa.HeaderText = "Precio Oferta"
        Me.cPrecioOfertaTarifa.MaxInputLength = 10
        Me.cPrecioOfertaTarifa.Name = "cPrecioOfertaTarifa"
        Me.cPrecioOfertaTarifa.ReadOnly = True
        '
        'cOfertaActivaTarifa
        '
        Me.cOfertaActivaTarifa.HeaderText = "Oferta Activa"
        Me.cOfertaActivaTarifa.Name = "cOfertaActivaTarifa"
        Me.cOfertaActivaTarifa.ReadOnly = True
        '
        'gbPrecioCosteUnicoPrecios
        '
        Me.gbPrecioCosteUnicoPrecios.Controls.Add(Me.txtPrecioCoste)
        Me.gbPrecioCosteUnicoPrecios.Controls.Add(Me.Label16)
        Me.gbPrecioCosteUnicoPrecios.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbPrecioCosteUnicoPrecios.Location = New System.Drawing.Point(3, 17)
        Me.gbPrecioCosteUnicoPrecios.Name = "gbPrecioCosteUnicoPrecios"
        Me.gbPrecioCosteUnicoPrecios.Size = New System.Drawing.Size(994, 50)
        Me.gbPrecioCosteUnicoPrecios.TabIndex = 10
        Me.gbPrecioCosteUnicoPrecios.TabStop = False
        Me.gbPrecioCosteUnicoPrecios.Text = "Precio de Coste"
        '
        'txtPrecioCoste
        '
        Me.txtPrecioCoste.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecioCoste.Location = New System.Drawing.Point(150, 19)
        Me.txtPrecioCoste.MaxLength = 50
        Me.txtPrecioCoste.Name = "txtPrecioCoste"
        Me.txtPrecioCoste.Size = New System.Drawing.Size(86, 21)
        Me.txtPrecioCoste.TabIndex = 203
        Me.txtPrecioCoste.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(28, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(116, 13)
        Me.Label16.TabIndex = 204
        Me.Label16.Text = "Precio Coste Total:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbPreciosCombinaciones
        '
        Me.gbPreciosCombinaciones.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.gbPreciosCombinaciones.Controls.Add(Me.dgCombinacionesPrecios)
        Me.gbPreciosCombinaciones.Controls.Add(Me.Panel14)
        Me.gbPreciosCombinaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbPreciosCombinaciones.Location = New System.Drawing.Point(0, 0)
        Me.gbPreciosCombinaciones.Name = "gbPreciosCombinaciones"
        Me.gbPreciosCombinaciones.Size = New System.Drawing.Size(1000, 286)
        Me.gbPreciosCombinaciones.TabIndex = 9
        Me.gbPreciosCombinaciones.TabStop = False
        Me.gbPreciosCombinaciones.Text = "Combinaciones Disponibles"
        Me.gbPreciosCombinaciones.Visible = False
        '
        'dgCombinacionesPrecios
        '
        Me.dgCombinacionesPrecios.AllowUserToAddRows = False
        Me.dgCombinacionesPrecios.AllowUserToDeleteRows = False
        Me.dgCombinacionesPrecios.AllowUserToResizeColumns = False
        Me.dgCombinacionesPrecios.AllowUserToResizeRows = False
        Me.dgCombinacionesPrecios.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCellsExceptHeader
        Me.dgCombinacionesPrecios.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.dgCombinacionesPrecios.BackgroundColor = System.Drawing.Color.White
        Me.dgCombinacionesPrecios.ColumnHeadersHeight = 21
        Me.dgCombinacionesPrecios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgCombinacionesPrecios.ContextMenuStrip = Me.MenuCombinacionPrecios
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgCombinacionesPrecios.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgCombinacionesPrecios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgCombinacionesPrecios.Location = New System.Drawing.Point(3, 57)
        Me.dgCombinacionesPrecios.Name = "dgCombinacionesPrecios"
        Me.dgCombinacionesPrecios.ReadOnly = True
        Me.dgCombinacionesPrecios.RowHeadersVisible = False
        Me.dgCombinacionesPrecios.RowHeadersWidth = 43
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgCombinacionesPrecios.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgCombinacionesPrecios.Size = New System.Drawing.Size(994, 226)
        Me.dgCombinacionesPrecios.TabIndex = 6
        '
        'MenuCombinacionPrecios
        '
        Me.MenuCombinacionPrecios.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuModificarPreciosCombinacion, Me.ToolStripSeparator4, Me.mnuCopiarPreciosCombinacion, Me.mnuPegarPreciosCombinacion})
        Me.MenuCombinacionPrecios.Name = "MenuCombinacionStock"
        Me.MenuCombinacionPrecios.Size = New System.Drawing.Size(276, 76)
        '
        'mnuModificarPreciosCombinacion
        '
        Me.mnuModificarPreciosCombinacion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuModificarPreciosCombinacion.Image = CType(resources.GetObject("mnuModificarPreciosCombinacion.Image"), System.Drawing.Image)
        Me.mnuModificarPreciosCombinacion.Name = "mnuModificarPreciosCombinacion"
        Me.mnuModificarPreciosCombinacion.Size = New System.Drawing.Size(275, 22)
        Me.mnuModificarPreciosCombinacion.Text = "Modificar Precios de la Combinación"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(272, 6)
        '
        'mnuCopiarPreciosCombinacion
        '
        Me.mnuCopiarPreciosCombinacion.Image = CType(resources.GetObject("mnuCopiarPreciosCombinacion.Image"), System.Drawing.Image)
        Me.mnuCopiarPreciosCombinacion.Name = "mnuCopiarPreciosCombinacion"
        Me.mnuCopiarPreciosCombinacion.Size = New System.Drawing.Size(275, 22)
        Me.mnuCopiarPreciosCombinacion.Text = "Copiar Precios de Combinación"
        '
        'mnuPegarPreciosCombinacion
        '
        Me.mnuPegarPreciosCombinacion.Enabled = False
        Me.mnuPegarPreciosCombinacion.Image = CType(resources.GetObject("mnuPegarPreciosCombinacion.Image"), System.Drawing.Image)
        Me.mnuPegarPreciosCombinacion.Name = "mnuPegarPreciosCombinacion"
        Me.mnuPegarPreciosCombinacion.Size = New System.Drawing.Size(275, 22)
        Me.mnuPegarPreciosCombinacion.Text = "Pegar Precios de Combinación"
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.cbTarifasPrecios)
        Me.Panel14.Controls.Add(Me.Label25)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(3, 17)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(994, 40)
        Me.Panel14.TabIndex = 7
        '
        'cbTarifasPrecios
        '
        Me.cbTarifasPrecios.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTarifasPrecios.FormattingEnabled = True
        Me.cbTarifasPrecios.Location = New System.Drawing.Point(126, 8)
        Me.cbTarifasPrecios.Name = "cbTarifasPrecios"
        Me.cbTarifasPrecios.Size = New System.Drawing.Size(405, 21)
        Me.cbTarifasPrecios.TabIndex = 0
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(28, 11)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(92, 13)
        Me.Label25.TabIndex = 208
        Me.Label25.Text = "Mostrar Tarifa:"
        '
        'Panel42
        '
        Me.Panel42.Controls.Add(Me.gbPlantillaEscandallo)
        Me.Panel42.Controls.Add(Me.gbCosteEscandallo)
        Me.Panel42.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel42.Location = New System.Drawing.Point(0, 0)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(1000, 87)
        Me.Panel42.TabIndex = 12
        '
        'gbPlantillaEscandallo
        '
        Me.gbPlantillaEscandallo.Controls.Add(Me.lbTipoEscandallo)
        Me.gbPlantillaEscandallo.Controls.Add(Me.cbEscandallo)
        Me.gbPlantillaEscandallo.Controls.Add(Me.Label33)
        Me.gbPlantillaEscandallo.Location = New System.Drawing.Point(8, 6)
        Me.gbPlantillaEscandallo.Name = "gbPlantillaEscandallo"
        Me.gbPlantillaEscandallo.Size = New System.Drawing.Size(345, 75)
        Me.gbPlantillaEscandallo.TabIndex = 6
        Me.gbPlantillaEscandallo.TabStop = False
        Me.gbPlantillaEscandallo.Text = "Tipo De Escandallo"
        '
        'lbTipoEscandallo
        '
        Me.lbTipoEscandallo.BackColor = System.Drawing.SystemColors.Info
        Me.lbTipoEscandallo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTipoEscandallo.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTipoEscandallo.Location = New System.Drawing.Point(13, 52)
        Me.lbTipoEscandallo.Name = "lbTipoEscandallo"
        Me.lbTipoEscandallo.Size = New System.Drawing.Size(322, 15)
        Me.lbTipoEscandallo.TabIndex = 252
        Me.lbTipoEscandallo.Text = "Escandallo sobre Precio Últimas compras más Coste Materias Primas"
        Me.lbTipoEscandallo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbEscandallo
        '
        Me.cbEscandallo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEscandallo.FormattingEnabled = True
        Me.cbEscandallo.Location = New System.Drawing.Point(91, 20)
        Me.cbEscandallo.Name = "cbEscandallo"
        Me.cbEscandallo.Size = New System.Drawing.Size(244, 21)
        Me.cbEscandallo.TabIndex = 2
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(13, 23)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(72, 13)
        Me.Label33.TabIndex = 3
        Me.Label33.Text = "Escandallo:"
        '
        'gbCosteEscandallo
        '
        Me.gbCosteEscandallo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbCosteEscandallo.Controls.Add(Me.txtPrecioCosteMP)
        Me.gbCosteEscandallo.Controls.Add(Me.btnPrecioUltimasCompras)
        Me.gbCosteEscandallo.Controls.Add(Me.txtPrecioCosteEscandallo)
        Me.gbCosteEscandallo.Controls.Add(Me.Label39)
        Me.gbCosteEscandallo.Controls.Add(Me.txtPrecioUltimasCompras)
        Me.gbCosteEscandallo.Controls.Add(Me.Label38)
        Me.gbCosteEscandallo.Controls.Add(Me.Label36)
        Me.gbCosteEscandallo.Location = New System.Drawing.Point(355, 6)
        Me.gbCosteEscandallo.Name = "gbCosteEscandallo"
        Me.gbCosteEscandallo.Size = New System.Drawing.Size(645, 75)
        Me.gbCosteEscandallo.TabIndex = 11
        Me.gbCosteEscandallo.TabStop = False
        Me.gbCosteEscandallo.Text = "Precio de Coste Sin Escandallo"
        '
        'txtPrecioCosteMP
        '
        Me.txtPrecioCosteMP.BackColor = System.Drawing.SystemColors.Info
        Me.txtPrecioCosteMP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecioCosteMP.Location = New System.Drawing.Point(342, 20)
        Me.txtPrecioCosteMP.MaxLength = 50
        Me.txtPrecioCosteMP.Name = "txtPrecioCosteMP"
        Me.txtPrecioCosteMP.ReadOnly = True
        Me.txtPrecioCosteMP.Size = New System.Drawing.Size(86, 21)
        Me.txtPrecioCosteMP.TabIndex = 207
        Me.txtPrecioCosteMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnPrecioUltimasCompras
        '
        Me.btnPrecioUltimasCompras.Location = New System.Drawing.Point(281, 46)
        Me.btnPrecioUltimasCompras.Name = "btnPrecioUltimasCompras"
        Me.btnPrecioUltimasCompras.Size = New System.Drawing.Size(147, 21)
        Me.btnPrecioUltimasCompras.TabIndex = 234
        Me.btnPrecioUltimasCompras.Text = "Precio Ultms. Compras"
        Me.btnPrecioUltimasCompras.UseVisualStyleBackColor = True
        Me.btnPrecioUltimasCompras.Visible = False
        '
        'txtPrecioCosteEscandallo
        '
        Me.txtPrecioCosteEscandallo.BackColor = System.Drawing.SystemColors.Info
        Me.txtPrecioCosteEscandallo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecioCosteEscandallo.Location = New System.Drawing.Point(131, 46)
        Me.txtPrecioCosteEscandallo.MaxLength = 50
        Me.txtPrecioCosteEscandallo.Name = "txtPrecioCosteEscandallo"
        Me.txtPrecioCosteEscandallo.ReadOnly = True
        Me.txtPrecioCosteEscandallo.Size = New System.Drawing.Size(86, 21)
        Me.txtPrecioCosteEscandallo.TabIndex = 203
        Me.txtPrecioCosteEscandallo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(223, 23)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(113, 13)
        Me.Label39.TabIndex = 208
        Me.Label39.Text = "Cost. Mat. Primas:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPrecioUltimasCompras
        '
        Me.txtPrecioUltimasCompras.BackColor = System.Drawing.Color.White
        Me.txtPrecioUltimasCompras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecioUltimasCompras.Location = New System.Drawing.Point(131, 20)
        Me.txtPrecioUltimasCompras.MaxLength = 50
        Me.txtPrecioUltimasCompras.Name = "txtPrecioUltimasCompras"
        Me.txtPrecioUltimasCompras.Size = New System.Drawing.Size(86, 21)
        Me.txtPrecioUltimasCompras.TabIndex = 205
        Me.txtPrecioUltimasCompras.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(6, 23)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(119, 13)
        Me.Label38.TabIndex = 206
        Me.Label38.Text = "Precio U. Compras:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(9, 51)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(116, 13)
        Me.Label36.TabIndex = 204
        Me.Label36.Text = "Precio Coste Base:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbDatosGeneralesPrecios
        '
        Me.gbDatosGeneralesPrecios.Controls.Add(Me.txtSubventas)
        Me.gbDatosGeneralesPrecios.Controls.Add(Me.Label29)
        Me.gbDatosGeneralesPrecios.Controls.Add(Me.Panel21)
        Me.gbDatosGeneralesPrecios.Controls.Add(Me.rbPrecioTallaColor)
        Me.gbDatosGeneralesPrecios.Controls.Add(Me.rbPrecioUnico)
        Me.gbDatosGeneralesPrecios.Controls.Add(Me.cbTipoIVA)
        Me.gbDatosGeneralesPrecios.Controls.Add(Me.Label40)
        Me.gbDatosGeneralesPrecios.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbDatosGeneralesPrecios.Location = New System.Drawing.Point(0, 0)
        Me.gbDatosGeneralesPrecios.Name = "gbDatosGeneralesPrecios"
        Me.gbDatosGeneralesPrecios.Size = New System.Drawing.Size(1000, 74)
        Me.gbDatosGeneralesPrecios.TabIndex = 0
        Me.gbDatosGeneralesPrecios.TabStop = False
        Me.gbDatosGeneralesPrecios.Text = "Datos Generales de Precios"
        '
        'txtSubventas
        '
        Me.txtSubventas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubventas.Location = New System.Drawing.Point(396, 42)
        Me.txtSubventas.MaxLength = 12
        Me.txtSubventas.Name = "txtSubventas"
        Me.txtSubventas.Size = New System.Drawing.Size(159, 21)
        Me.txtSubventas.TabIndex = 250
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(268, 44)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(122, 15)
        Me.Label29.TabIndex = 251
        Me.Label29.Text = "Subcuenta Ventas:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.rbBeneficioPrecio)
        Me.Panel21.Controls.Add(Me.rbBeneficioCoste)
        Me.Panel21.Location = New System.Drawing.Point(579, 13)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(221, 51)
        Me.Panel21.TabIndex = 247
        '
        'rbBeneficioPrecio
        '
        Me.rbBeneficioPrecio.AutoSize = True
        Me.rbBeneficioPrecio.Checked = True
        Me.rbBeneficioPrecio.Location = New System.Drawing.Point(9, 7)
        Me.rbBeneficioPrecio.Name = "rbBeneficioPrecio"
        Me.rbBeneficioPrecio.Size = New System.Drawing.Size(165, 17)
        Me.rbBeneficioPrecio.TabIndex = 3
        Me.rbBeneficioPrecio.TabStop = True
        Me.rbBeneficioPrecio.Text = "Beneficio según Precio Venta"
        Me.rbBeneficioPrecio.UseVisualStyleBackColor = True
        '
        'rbBeneficioCoste
        '
        Me.rbBeneficioCoste.AutoSize = True
        Me.rbBeneficioCoste.Location = New System.Drawing.Point(9, 30)
        Me.rbBeneficioCoste.Name = "rbBeneficioCoste"
        Me.rbBeneficioCoste.Size = New System.Drawing.Size(131, 17)
        Me.rbBeneficioCoste.TabIndex = 4
        Me.rbBeneficioCoste.Text = "Beneficio según Coste"
        Me.rbBeneficioCoste.UseVisualStyleBackColor = True
        '
        'rbPrecioTallaColor
        '
        Me.rbPrecioTallaColor.AutoSize = True
        Me.rbPrecioTallaColor.Enabled = False
        Me.rbPrecioTallaColor.Location = New System.Drawing.Point(19, 43)
        Me.rbPrecioTallaColor.Name = "rbPrecioTallaColor"
        Me.rbPrecioTallaColor.Size = New System.Drawing.Size(190, 17)
        Me.rbPrecioTallaColor.TabIndex = 1
        Me.rbPrecioTallaColor.Text = "Precio por Combinación Talla-Color"
        Me.rbPrecioTallaColor.UseVisualStyleBackColor = True
        '
        'rbPrecioUnico
        '
        Me.rbPrecioUnico.AutoSize = True
        Me.rbPrecioUnico.Checked = True
        Me.rbPrecioUnico.Enabled = False
        Me.rbPrecioUnico.Location = New System.Drawing.Point(19, 20)
        Me.rbPrecioUnico.Name = "rbPrecioUnico"
        Me.rbPrecioUnico.Size = New System.Drawing.Size(147, 17)
        Me.rbPrecioUnico.TabIndex = 0
        Me.rbPrecioUnico.TabStop = True
        Me.rbPrecioUnico.Text = "Artículo con Precio Único"
        Me.rbPrecioUnico.UseVisualStyleBackColor = True
        '
        'cbTipoIVA
        '
        Me.cbTipoIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoIVA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoIVA.Location = New System.Drawing.Point(396, 19)
        Me.cbTipoIVA.Name = "cbTipoIVA"
        Me.cbTipoIVA.Size = New System.Drawing.Size(159, 21)
        Me.cbTipoIVA.TabIndex = 2
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(311, 22)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(79, 13)
        Me.Label40.TabIndex = 246
        Me.Label40.Text = "Tipo de IVA:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tpTasas
        '
        Me.tpTasas.Controls.Add(Me.Button5)
        Me.tpTasas.Controls.Add(Me.GroupBox15)
        Me.tpTasas.Location = New System.Drawing.Point(4, 22)
        Me.tpTasas.Name = "tpTasas"
        Me.tpTasas.Padding = New System.Windows.Forms.Padding(3)
        Me.tpTasas.Size = New System.Drawing.Size(996, 516)
        Me.tpTasas.TabIndex = 14
        Me.tpTasas.Text = "Tasas y Cánones"
        Me.tpTasas.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(488, 23)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(204, 24)
        Me.Button5.TabIndex = 154
        Me.Button5.TabStop = False
        Me.Button5.Text = "Configuración de Tasas"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.dgConceptos)
        Me.GroupBox15.Controls.Add(Me.Panel40)
        Me.GroupBox15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox15.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(474, 251)
        Me.GroupBox15.TabIndex = 153
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Tasas y Cánones"
        '
        'dgConceptos
        '
        Me.dgConceptos.AllowUserToAddRows = False
        Me.dgConceptos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgConceptos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cTasa, Me.cPrecioTasa})
        Me.dgConceptos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgConceptos.Location = New System.Drawing.Point(3, 51)
        Me.dgConceptos.Name = "dgConceptos"
        Me.dgConceptos.Size = New System.Drawing.Size(468, 197)
        Me.dgConceptos.TabIndex = 170
        '
        'cTasa
        '
        Me.cTasa.HeaderText = "Tasa"
        Me.cTasa.Name = "cTasa"
        Me.cTasa.ReadOnly = True
        Me.cTasa.Width = 300
        '
        'cPrecioTasa
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecioTasa.DefaultCellStyle = DataGridViewCellStyle3
        Me.cPrecioTasa.HeaderText = "Precio"
        Me.cPrecioTasa.Name = "cPrecioTasa"
        '
        'Panel40
        '
        Me.Panel40.Controls.Add(Me.btnAñadirAdjunto)
        Me.Panel40.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel40.Location = New System.Drawing.Point(3, 17)
        Me.Panel40.Name = "Panel40"
    End Sub

End Class
