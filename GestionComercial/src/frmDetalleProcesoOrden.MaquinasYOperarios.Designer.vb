Partial Class frmDetalleProcesoOrden
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDetalleProcesoOrden))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgResumenMP.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNMateriaPrima, Me.cReferenciaMateriaPrima, Me.cMateriaPrima, Me.cColorMateriaPrima, Me.cUdMateriaPrima, Me.cNLoteMP, Me.cCantidadNecesaria, Me.cCantidadConsumida})
        Me.dgResumenMP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgResumenMP.Location = New System.Drawing.Point(161, 48)
        Me.dgResumenMP.Name = "dgResumenMP"
        Me.dgResumenMP.ReadOnly = True
        Me.dgResumenMP.RowHeadersVisible = False
        Me.dgResumenMP.RowHeadersWidth = 43
        Me.dgResumenMP.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgResumenMP.RowTemplate.Height = 32
        Me.dgResumenMP.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgResumenMP.Size = New System.Drawing.Size(1712, 441)
        Me.dgResumenMP.TabIndex = 323
        '
        'cNMateriaPrima
        '
        Me.cNMateriaPrima.HeaderText = "NMateriaPrima"
        Me.cNMateriaPrima.Name = "cNMateriaPrima"
        Me.cNMateriaPrima.ReadOnly = True
        Me.cNMateriaPrima.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNMateriaPrima.Visible = False
        '
        'cReferenciaMateriaPrima
        '
        Me.cReferenciaMateriaPrima.HeaderText = "Ref."
        Me.cReferenciaMateriaPrima.MaxInputLength = 50
        Me.cReferenciaMateriaPrima.Name = "cReferenciaMateriaPrima"
        Me.cReferenciaMateriaPrima.ReadOnly = True
        Me.cReferenciaMateriaPrima.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cMateriaPrima
        '
        Me.cMateriaPrima.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cMateriaPrima.HeaderText = "Materia Prima"
        Me.cMateriaPrima.MaxInputLength = 100
        Me.cMateriaPrima.Name = "cMateriaPrima"
        Me.cMateriaPrima.ReadOnly = True
        Me.cMateriaPrima.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cColorMateriaPrima
        '
        Me.cColorMateriaPrima.HeaderText = "Color"
        Me.cColorMateriaPrima.Name = "cColorMateriaPrima"
        Me.cColorMateriaPrima.ReadOnly = True
        Me.cColorMateriaPrima.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cColorMateriaPrima.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cColorMateriaPrima.Width = 150
        '
        'cUdMateriaPrima
        '
        Me.cUdMateriaPrima.HeaderText = "Medida"
        Me.cUdMateriaPrima.Name = "cUdMateriaPrima"
        Me.cUdMateriaPrima.ReadOnly = True
        Me.cUdMateriaPrima.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cNLoteMP
        '
        Me.cNLoteMP.HeaderText = "Lote"
        Me.cNLoteMP.Name = "cNLoteMP"
        Me.cNLoteMP.ReadOnly = True
        Me.cNLoteMP.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNLoteMP.Width = 130
        '
        'cCantidadNecesaria
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadNecesaria.DefaultCellStyle = DataGridViewCellStyle1
        Me.cCantidadNecesaria.HeaderText = "Cant. Necesaria"
        Me.cCantidadNecesaria.Name = "cCantidadNecesaria"
        Me.cCantidadNecesaria.ReadOnly = True
        Me.cCantidadNecesaria.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCantidadNecesaria.Width = 115
        '
        'cCantidadConsumida
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadConsumida.DefaultCellStyle = DataGridViewCellStyle2
        Me.cCantidadConsumida.HeaderText = "Cant. Consumida"
        Me.cCantidadConsumida.Name = "cCantidadConsumida"
        Me.cCantidadConsumida.ReadOnly = True
        Me.cCantidadConsumida.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCantidadConsumida.Width = 115
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel9.Controls.Add(Me.btnNuevaDevolucionMP)
        Me.Panel9.Controls.Add(Me.btnAñadirMP)
        Me.Panel9.Controls.Add(Me.btnNuevoConsumoMP)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel9.Location = New System.Drawing.Point(10, 48)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(151, 441)
        Me.Panel9.TabIndex = 322
        '
        'btnNuevaDevolucionMP
        '
        Me.btnNuevaDevolucionMP.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevaDevolucionMP.Image = CType(resources.GetObject("btnNuevaDevolucionMP.Image"), System.Drawing.Image)
        Me.btnNuevaDevolucionMP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuevaDevolucionMP.Location = New System.Drawing.Point(7, 63)
        Me.btnNuevaDevolucionMP.Name = "btnNuevaDevolucionMP"
        Me.btnNuevaDevolucionMP.Size = New System.Drawing.Size(138, 53)
        Me.btnNuevaDevolucionMP.TabIndex = 322
        Me.btnNuevaDevolucionMP.Text = "Nueva Devolución"
        Me.btnNuevaDevolucionMP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuevaDevolucionMP.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnNuevaDevolucionMP.UseVisualStyleBackColor = True
        '
        'btnAñadirMP
        '
        Me.btnAñadirMP.Enabled = False
        Me.btnAñadirMP.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirMP.Image = CType(resources.GetObject("btnAñadirMP.Image"), System.Drawing.Image)
        Me.btnAñadirMP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAñadirMP.Location = New System.Drawing.Point(7, 122)
        Me.btnAñadirMP.Name = "btnAñadirMP"
        Me.btnAñadirMP.Size = New System.Drawing.Size(138, 53)
        Me.btnAñadirMP.TabIndex = 321
        Me.btnAñadirMP.Text = "Añadir   M.P. "
        Me.btnAñadirMP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAñadirMP.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAñadirMP.UseVisualStyleBackColor = True
        '
        'btnNuevoConsumoMP
        '
        Me.btnNuevoConsumoMP.Enabled = False
        Me.btnNuevoConsumoMP.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevoConsumoMP.Image = CType(resources.GetObject("btnNuevoConsumoMP.Image"), System.Drawing.Image)
        Me.btnNuevoConsumoMP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuevoConsumoMP.Location = New System.Drawing.Point(7, 4)
        Me.btnNuevoConsumoMP.Name = "btnNuevoConsumoMP"
        Me.btnNuevoConsumoMP.Size = New System.Drawing.Size(138, 53)
        Me.btnNuevoConsumoMP.TabIndex = 319
        Me.btnNuevoConsumoMP.Text = "Nuevo Consumo"
        Me.btnNuevoConsumoMP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuevoConsumoMP.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnNuevoConsumoMP.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.LightBlue
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(10, 10)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(1863, 38)
        Me.Label33.TabIndex = 319
        Me.Label33.Text = "CONSUMO DE MATERIAS PRIMAS"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpMaquinas
        '
        Me.tpMaquinas.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tpMaquinas.Controls.Add(Me.dgMaquinas)
        Me.tpMaquinas.Controls.Add(Me.Panel10)
        Me.tpMaquinas.Controls.Add(Me.Label43)
        Me.tpMaquinas.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpMaquinas.Location = New System.Drawing.Point(4, 41)
        Me.tpMaquinas.Name = "tpMaquinas"
        Me.tpMaquinas.Padding = New System.Windows.Forms.Padding(10)
        Me.tpMaquinas.Size = New System.Drawing.Size(1883, 499)
        Me.tpMaquinas.TabIndex = 3
        Me.tpMaquinas.Text = "MÁQUINAS"
        '
        'dgMaquinas
        '
        Me.dgMaquinas.AllowUserToAddRows = False
        Me.dgMaquinas.AllowUserToDeleteRows = False
        Me.dgMaquinas.AllowUserToResizeRows = False
        Me.dgMaquinas.BackgroundColor = System.Drawing.Color.White
        Me.dgMaquinas.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgMaquinas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dgMaquinas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMaquinas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNMaquina, Me.cMaquina, Me.cEstadoMaquina, Me.cParosPendientes, Me.cEstablecerParosPendientes, Me.cControlarParos, Me.cMinutosParo})
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgMaquinas.DefaultCellStyle = DataGridViewCellStyle17
        Me.dgMaquinas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMaquinas.Location = New System.Drawing.Point(140, 48)
        Me.dgMaquinas.Name = "dgMaquinas"
        Me.dgMaquinas.ReadOnly = True
        Me.dgMaquinas.RowHeadersVisible = False
        Me.dgMaquinas.RowHeadersWidth = 43
        Me.dgMaquinas.RowTemplate.Height = 38
        Me.dgMaquinas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgMaquinas.Size = New System.Drawing.Size(1733, 441)
        Me.dgMaquinas.TabIndex = 320
        Me.dgMaquinas.TabStop = False
        '
        'cNMaquina
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.cNMaquina.DefaultCellStyle = DataGridViewCellStyle3
        Me.cNMaquina.HeaderText = "Nº Máquina"
        Me.cNMaquina.Name = "cNMaquina"
        Me.cNMaquina.ReadOnly = True
        Me.cNMaquina.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cMaquina
        '
        Me.cMaquina.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.cMaquina.DefaultCellStyle = DataGridViewCellStyle4
        Me.cMaquina.HeaderText = "Máquina"
        Me.cMaquina.Name = "cMaquina"
        Me.cMaquina.ReadOnly = True
        Me.cMaquina.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cEstadoMaquina
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.cEstadoMaquina.DefaultCellStyle = DataGridViewCellStyle5
        Me.cEstadoMaquina.HeaderText = "Estado"
        Me.cEstadoMaquina.Name = "cEstadoMaquina"
        Me.cEstadoMaquina.ReadOnly = True
        Me.cEstadoMaquina.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cEstadoMaquina.Width = 170
        '
        'cParosPendientes
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.cParosPendientes.DefaultCellStyle = DataGridViewCellStyle6
        Me.cParosPendientes.HeaderText = "Paros Ptes."
        Me.cParosPendientes.Name = "cParosPendientes"
        Me.cParosPendientes.ReadOnly = True
        Me.cParosPendientes.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cParosPendientes.Width = 140
        '
        'cEstablecerParosPendientes
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.NullValue = "Establecer Motivo"
        Me.cEstablecerParosPendientes.DefaultCellStyle = DataGridViewCellStyle7
        Me.cEstablecerParosPendientes.HeaderText = "Motivo Paro"
        Me.cEstablecerParosPendientes.Name = "cEstablecerParosPendientes"
        Me.cEstablecerParosPendientes.ReadOnly = True
        Me.cEstablecerParosPendientes.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cEstablecerParosPendientes.Width = 200
        '
        'cControlarParos
        '
        Me.cControlarParos.HeaderText = "Controlar Paros"
        Me.cControlarParos.Name = "cControlarParos"
        Me.cControlarParos.ReadOnly = True
        Me.cControlarParos.Visible = False
        '
        'cMinutosParo
        '
        Me.cMinutosParo.HeaderText = "Minutos Paro"
        Me.cMinutosParo.Name = "cMinutosParo"
        Me.cMinutosParo.ReadOnly = True
        Me.cMinutosParo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cMinutosParo.Visible = False
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel10.Controls.Add(Me.btnCambioMaquina)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel10.Location = New System.Drawing.Point(10, 48)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(130, 441)
        Me.Panel10.TabIndex = 323
        '
        'btnCambioMaquina
        '
        Me.btnCambioMaquina.Enabled = False
        Me.btnCambioMaquina.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambioMaquina.Image = CType(resources.GetObject("btnCambioMaquina.Image"), System.Drawing.Image)
        Me.btnCambioMaquina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCambioMaquina.Location = New System.Drawing.Point(7, 4)
        Me.btnCambioMaquina.Name = "btnCambioMaquina"
        Me.btnCambioMaquina.Size = New System.Drawing.Size(117, 53)
        Me.btnCambioMaquina.TabIndex = 319
        Me.btnCambioMaquina.Text = "Cambio Máquina"
        Me.btnCambioMaquina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCambioMaquina.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.LightBlue
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(10, 10)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(1863, 38)
        Me.Label43.TabIndex = 319
        Me.Label43.Text = "CONTROL DE MÁQUINAS"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpOperarios
        '
        Me.tpOperarios.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tpOperarios.Controls.Add(Me.dgOperarios)
        Me.tpOperarios.Controls.Add(Me.Panel2)
        Me.tpOperarios.Controls.Add(Me.Label9)
        Me.tpOperarios.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpOperarios.Location = New System.Drawing.Point(4, 41)
        Me.tpOperarios.Name = "tpOperarios"
        Me.tpOperarios.Padding = New System.Windows.Forms.Padding(10)
        Me.tpOperarios.Size = New System.Drawing.Size(1883, 499)
        Me.tpOperarios.TabIndex = 2
        Me.tpOperarios.Text = "OPERARIOS"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel2.Controls.Add(Me.btnEntrada)
        Me.Panel2.Controls.Add(Me.btnSalida)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(10, 48)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(130, 441)
        Me.Panel2.TabIndex = 321
        '
        'btnEntrada
        '
        Me.btnEntrada.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEntrada.Image = CType(resources.GetObject("btnEntrada.Image"), System.Drawing.Image)
        Me.btnEntrada.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEntrada.Location = New System.Drawing.Point(7, 4)
        Me.btnEntrada.Name = "btnEntrada"
        Me.btnEntrada.Size = New System.Drawing.Size(116, 46)
        Me.btnEntrada.TabIndex = 319
        Me.btnEntrada.Text = "Entrada"
        Me.btnEntrada.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEntrada.UseVisualStyleBackColor = True
        '
        'btnSalida
        '
        Me.btnSalida.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalida.Image = CType(resources.GetObject("btnSalida.Image"), System.Drawing.Image)
        Me.btnSalida.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSalida.Location = New System.Drawing.Point(7, 56)
        Me.btnSalida.Name = "btnSalida"
        Me.btnSalida.Size = New System.Drawing.Size(116, 46)
        Me.btnSalida.TabIndex = 320
        Me.btnSalida.Text = "Salida"
        Me.btnSalida.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSalida.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.LightYellow
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(842, 138)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(166, 28)
        Me.Label29.TabIndex = 326
        Me.Label29.Text = "Unidades"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pOperario
        '
        Me.pOperario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pOperario.Controls.Add(Me.lbOperario)
        Me.pOperario.Controls.Add(Me.Label39)
        Me.pOperario.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pOperario.Location = New System.Drawing.Point(0, 770)
        Me.pOperario.Name = "pOperario"
        Me.pOperario.Size = New System.Drawing.Size(1891, 34)
        Me.pOperario.TabIndex = 327
        Me.pOperario.Visible = False
        '
        'lbOperario
        '
        Me.lbOperario.BackColor = System.Drawing.Color.LightYellow
        Me.lbOperario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbOperario.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOperario.Location = New System.Drawing.Point(122, 2)
        Me.lbOperario.Margin = New System.Windows.Forms.Padding(2)
        Me.lbOperario.Name = "lbOperario"
        Me.lbOperario.Size = New System.Drawing.Size(887, 28)
        Me.lbOperario.TabIndex = 333
        Me.lbOperario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.LightBlue
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(4, 2)
        Me.Label39.Margin = New System.Windows.Forms.Padding(2, 2, 2, 10)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(114, 28)
        Me.Label39.TabIndex = 332
        Me.Label39.Text = "Operario:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbEstado
        '
        Me.lbEstado.BackColor = System.Drawing.Color.LightYellow
        Me.lbEstado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbEstado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbEstado.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEstado.Location = New System.Drawing.Point(842, 2)
        Me.lbEstado.Margin = New System.Windows.Forms.Padding(2, 2, 2, 6)
        Me.lbEstado.Name = "lbEstado"
        Me.lbEstado.Size = New System.Drawing.Size(166, 32)
        Me.lbEstado.TabIndex = 333
        Me.lbEstado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.LightBlue
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(746, 2)
        Me.Label35.Margin = New System.Windows.Forms.Padding(2, 2, 2, 6)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(92, 32)
        Me.Label35.TabIndex = 332
        Me.Label35.Text = "Estado:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.LightBlue
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(4, 2)
        Me.Label40.Margin = New System.Windows.Forms.Padding(2, 2, 2, 6)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(114, 32)
        Me.Label40.TabIndex = 331
        Me.Label40.Text = "Proceso:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.LightBlue
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(572, 106)
        Me.Label38.Margin = New System.Windows.Forms.Padding(2)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(146, 28)
        Me.Label38.TabIndex = 329
        Me.Label38.Text = "Cant. Pedida:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.LightBlue
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(4, 106)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(114, 28)
        Me.Label32.TabIndex = 327
        Me.Label32.Text = "Talla/Color:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 7
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 912.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label40, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lbProceso, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbOrden, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbProveedor, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label32, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lbCliente, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lbColor, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lbArticulo, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lbReferencia, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lbTalla, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label38, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lbCantidadFabricar, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label29, 5, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lbCantidad, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lbUnidadMedida, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label35, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbEstado, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbProveedor1, 0, 4)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1889, 189)
        Me.TableLayoutPanel1.TabIndex = 334
        '
        'lbProveedor
        '
        Me.lbProveedor.BackColor = System.Drawing.Color.LightYellow
        Me.lbProveedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel1.SetColumnSpan(Me.lbProveedor, 2)
        Me.lbProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbProveedor.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProveedor.Location = New System.Drawing.Point(122, 138)
        Me.lbProveedor.Margin = New System.Windows.Forms.Padding(2)
        Me.lbProveedor.Name = "lbProveedor"
        Me.lbProveedor.Size = New System.Drawing.Size(396, 28)
        Me.lbProveedor.TabIndex = 336
        Me.lbProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbProveedor.Visible = False
        '
        'lbProveedor1
        '
        Me.lbProveedor1.BackColor = System.Drawing.Color.LightBlue
        Me.lbProveedor1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbProveedor1.Dock = System.Windows.Forms.DockStyle.Right
        Me.lbProveedor1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProveedor1.Location = New System.Drawing.Point(4, 138)
        Me.lbProveedor1.Margin = New System.Windows.Forms.Padding(2)
        Me.lbProveedor1.Name = "lbProveedor1"
        Me.lbProveedor1.Size = New System.Drawing.Size(114, 28)
        Me.lbProveedor1.TabIndex = 334
        Me.lbProveedor1.Text = "Proveedor:"
        Me.lbProveedor1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbProveedor1.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 52)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1891, 174)
        Me.Panel3.TabIndex = 335
        '
        'tmrMaquinas
        '
        Me.tmrMaquinas.Interval = 1000
        '
        'tmrBloqueoProceso
        '
        Me.tmrBloqueoProceso.Interval = 1000
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "NOperario"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn1.HeaderText = "NOperario"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Operario"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn2.HeaderText = "Operario"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "FechaEntrada"
        DataGridViewCellStyle10.Format = "dd/MM/yyyy HH:mm"
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn3.HeaderText = "Fecha Validación"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Parametro"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn4.HeaderText = "Parámetro"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Valor"
        DataGridViewCellStyle12.Format = "dd/MM/yyyy HH:mm"
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn5.HeaderText = "Valor"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 90
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "ValorMinimo"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn6.HeaderText = "Valor Mínimo"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 90
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "ValorMaximo"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn7.HeaderText = "Valor Máximo"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn8.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn9.HeaderText = "Pza"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 60
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle19.Format = "dd/MM/yyyy HH:mm"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn10.HeaderText = "Fecha Creación"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn11.HeaderText = "OK"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle21.Format = "dd/MM/yyyy HH:mm"
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn12.HeaderText = "Envase 1"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn13.HeaderText = "Envase 2"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 130
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn14.HeaderText = "Envase 3"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 85
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn15.HeaderText = "Envase 3"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn16.HeaderText = "Envase 3"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn17.HeaderText = "Envase 3"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn18.HeaderText = "Ubicación"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 120
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "NOperario"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn19.HeaderText = "Envase 1"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Visible = False
        Me.DataGridViewTextBoxColumn19.Width = 150
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "NOperario"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn20.HeaderText = "Envase 2"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn20.Visible = False
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "Operario"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn21.HeaderText = "Envase 3"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Visible = False
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "FechaEntrada"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn22.HeaderText = "Unidades"
        Me.DataGridViewTextBoxColumn22.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn22.Visible = False
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "Cantidad"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn23.HeaderText = "Nº Máquina"
        Me.DataGridViewTextBoxColumn23.MaxInputLength = 100
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn24.HeaderText = "Estado"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn24.Visible = False
        Me.DataGridViewTextBoxColumn24.Width = 400
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn25.HeaderText = "Unidades"
        Me.DataGridViewTextBoxColumn25.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn25.Visible = False
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn26.HeaderText = "Paros Pendientes"
        Me.DataGridViewTextBoxColumn26.MaxInputLength = 100
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle36.NullValue = "Establecer Motivo"
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn27.HeaderText = "Motivo Paro"
        Me.DataGridViewTextBoxColumn27.MaxInputLength = 100
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn27.Visible = False
        '
        'DataGridViewTextBoxColumn28
        '
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn28.HeaderText = "Valor Mínimo"
        Me.DataGridViewTextBoxColumn28.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn28.Width = 90
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn29.HeaderText = "Valor Máximo"
        Me.DataGridViewTextBoxColumn29.MaxInputLength = 100
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn29.Visible = False
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "NOperario"
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn30.HeaderText = "NOperario"
        Me.DataGridViewTextBoxColumn30.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn30.Visible = False
        Me.DataGridViewTextBoxColumn30.Width = 170
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "Operario"
    End Sub
End Class
