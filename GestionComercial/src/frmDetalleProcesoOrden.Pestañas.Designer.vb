Partial Class frmDetalleProcesoOrden
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDetalleProcesoOrden))
        Dim DataGridViewCellStyle131 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle132 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle128 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle129 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle130 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle125 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle123 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle126 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle127 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle124 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(572, 138)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(146, 28)
        Me.Label11.TabIndex = 324
        Me.Label11.Text = "Cant. Producir:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbUnidadMedida
        '
        Me.lbUnidadMedida.BackColor = System.Drawing.Color.LightYellow
        Me.lbUnidadMedida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbUnidadMedida.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbUnidadMedida.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUnidadMedida.Location = New System.Drawing.Point(842, 106)
        Me.lbUnidadMedida.Margin = New System.Windows.Forms.Padding(2)
        Me.lbUnidadMedida.Name = "lbUnidadMedida"
        Me.lbUnidadMedida.Size = New System.Drawing.Size(166, 28)
        Me.lbUnidadMedida.TabIndex = 323
        Me.lbUnidadMedida.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCantidad
        '
        Me.lbCantidad.BackColor = System.Drawing.Color.LightYellow
        Me.lbCantidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCantidad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbCantidad.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCantidad.Location = New System.Drawing.Point(722, 106)
        Me.lbCantidad.Margin = New System.Windows.Forms.Padding(2)
        Me.lbCantidad.Name = "lbCantidad"
        Me.lbCantidad.Size = New System.Drawing.Size(116, 28)
        Me.lbCantidad.TabIndex = 322
        Me.lbCantidad.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(2082, 532)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 23)
        Me.Label7.TabIndex = 175
        Me.Label7.Text = "Proceso:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbProceso
        '
        Me.lbProceso.BackColor = System.Drawing.Color.LightYellow
        Me.lbProceso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel1.SetColumnSpan(Me.lbProceso, 2)
        Me.lbProceso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbProceso.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProceso.Location = New System.Drawing.Point(322, 2)
        Me.lbProceso.Margin = New System.Windows.Forms.Padding(2, 2, 2, 6)
        Me.lbProceso.Name = "lbProceso"
        Me.lbProceso.Size = New System.Drawing.Size(396, 32)
        Me.lbProceso.TabIndex = 176
        Me.lbProceso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.LightBlue
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 74)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 28)
        Me.Label5.TabIndex = 173
        Me.Label5.Text = "Artículo:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbArticulo
        '
        Me.lbArticulo.BackColor = System.Drawing.Color.LightYellow
        Me.lbArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel1.SetColumnSpan(Me.lbArticulo, 4)
        Me.lbArticulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbArticulo.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbArticulo.Location = New System.Drawing.Point(322, 74)
        Me.lbArticulo.Margin = New System.Windows.Forms.Padding(2)
        Me.lbArticulo.Name = "lbArticulo"
        Me.lbArticulo.Size = New System.Drawing.Size(686, 28)
        Me.lbArticulo.TabIndex = 176
        Me.lbArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbReferencia
        '
        Me.lbReferencia.BackColor = System.Drawing.Color.LightYellow
        Me.lbReferencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbReferencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbReferencia.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbReferencia.Location = New System.Drawing.Point(122, 74)
        Me.lbReferencia.Margin = New System.Windows.Forms.Padding(2)
        Me.lbReferencia.Name = "lbReferencia"
        Me.lbReferencia.Size = New System.Drawing.Size(196, 28)
        Me.lbReferencia.TabIndex = 177
        Me.lbReferencia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbTalla
        '
        Me.lbTalla.BackColor = System.Drawing.Color.LightYellow
        Me.lbTalla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTalla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbTalla.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTalla.Location = New System.Drawing.Point(122, 106)
        Me.lbTalla.Margin = New System.Windows.Forms.Padding(2)
        Me.lbTalla.Name = "lbTalla"
        Me.lbTalla.Size = New System.Drawing.Size(196, 28)
        Me.lbTalla.TabIndex = 175
        Me.lbTalla.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbColor
        '
        Me.lbColor.BackColor = System.Drawing.Color.LightYellow
        Me.lbColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbColor.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbColor.Location = New System.Drawing.Point(322, 106)
        Me.lbColor.Margin = New System.Windows.Forms.Padding(2)
        Me.lbColor.Name = "lbColor"
        Me.lbColor.Size = New System.Drawing.Size(196, 28)
        Me.lbColor.TabIndex = 174
        Me.lbColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCliente
        '
        Me.lbCliente.BackColor = System.Drawing.Color.LightYellow
        Me.lbCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel1.SetColumnSpan(Me.lbCliente, 5)
        Me.lbCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbCliente.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCliente.Location = New System.Drawing.Point(122, 42)
        Me.lbCliente.Margin = New System.Windows.Forms.Padding(2)
        Me.lbCliente.Name = "lbCliente"
        Me.lbCliente.Size = New System.Drawing.Size(886, 28)
        Me.lbCliente.TabIndex = 324
        Me.lbCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label16.BackColor = System.Drawing.Color.LightBlue
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(4, 42)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(114, 28)
        Me.Label16.TabIndex = 325
        Me.Label16.Text = "Cliente:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnCambioEstadoProceso)
        Me.Panel1.Controls.Add(Me.lbFecha)
        Me.Panel1.Controls.Add(Me.btnBloquear)
        Me.Panel1.Controls.Add(Me.btnDesbloquear)
        Me.Panel1.Controls.Add(Me.btnOcultar)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1891, 52)
        Me.Panel1.TabIndex = 323
        '
        'btnCambioEstadoProceso
        '
        Me.btnCambioEstadoProceso.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambioEstadoProceso.Image = CType(resources.GetObject("btnCambioEstadoProceso.Image"), System.Drawing.Image)
        Me.btnCambioEstadoProceso.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCambioEstadoProceso.Location = New System.Drawing.Point(511, 5)
        Me.btnCambioEstadoProceso.Name = "btnCambioEstadoProceso"
        Me.btnCambioEstadoProceso.Size = New System.Drawing.Size(162, 42)
        Me.btnCambioEstadoProceso.TabIndex = 323
        Me.btnCambioEstadoProceso.Text = "Cambio Estado"
        Me.btnCambioEstadoProceso.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCambioEstadoProceso.UseVisualStyleBackColor = True
        '
        'lbFecha
        '
        Me.lbFecha.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lbFecha.AutoSize = True
        Me.lbFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFecha.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFecha.Location = New System.Drawing.Point(1678, 9)
        Me.lbFecha.Name = "lbFecha"
        Me.lbFecha.Size = New System.Drawing.Size(205, 31)
        Me.lbFecha.TabIndex = 322
        Me.lbFecha.Text = "01/01/1900 00:00"
        '
        'btnBloquear
        '
        Me.btnBloquear.Enabled = False
        Me.btnBloquear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBloquear.Image = CType(resources.GetObject("btnBloquear.Image"), System.Drawing.Image)
        Me.btnBloquear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBloquear.Location = New System.Drawing.Point(341, 5)
        Me.btnBloquear.Name = "btnBloquear"
        Me.btnBloquear.Size = New System.Drawing.Size(162, 42)
        Me.btnBloquear.TabIndex = 321
        Me.btnBloquear.Text = "Bloquear"
        Me.btnBloquear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBloquear.UseVisualStyleBackColor = True
        '
        'btnDesbloquear
        '
        Me.btnDesbloquear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDesbloquear.Image = CType(resources.GetObject("btnDesbloquear.Image"), System.Drawing.Image)
        Me.btnDesbloquear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDesbloquear.Location = New System.Drawing.Point(172, 5)
        Me.btnDesbloquear.Name = "btnDesbloquear"
        Me.btnDesbloquear.Size = New System.Drawing.Size(162, 42)
        Me.btnDesbloquear.TabIndex = 320
        Me.btnDesbloquear.Text = "Desbloquear"
        Me.btnDesbloquear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDesbloquear.UseVisualStyleBackColor = True
        '
        'tmrActualizacion
        '
        Me.tmrActualizacion.Enabled = True
        Me.tmrActualizacion.Interval = 60000
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpProcesoInterno)
        Me.TabControl1.Controls.Add(Me.tpProcesoExterno)
        Me.TabControl1.Controls.Add(Me.tpRevision)
        Me.TabControl1.Controls.Add(Me.tpParametros)
        Me.TabControl1.Controls.Add(Me.tpConsumoMateriasPrimas)
        Me.TabControl1.Controls.Add(Me.tpMaquinas)
        Me.TabControl1.Controls.Add(Me.tpOperarios)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.HotTrack = True
        Me.TabControl1.ItemSize = New System.Drawing.Size(175, 37)
        Me.TabControl1.Location = New System.Drawing.Point(0, 226)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1891, 544)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 324
        '
        'tpProcesoInterno
        '
        Me.tpProcesoInterno.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tpProcesoInterno.Controls.Add(Me.SplitContainer1)
        Me.tpProcesoInterno.Controls.Add(Me.pFinalizacion)
        Me.tpProcesoInterno.Controls.Add(Me.pEnvasado3)
        Me.tpProcesoInterno.Controls.Add(Me.pEnvasado2)
        Me.tpProcesoInterno.Controls.Add(Me.pEnvasado1)
        Me.tpProcesoInterno.Controls.Add(Me.pValidacion)
        Me.tpProcesoInterno.Controls.Add(Me.pCreacion)
        Me.tpProcesoInterno.Location = New System.Drawing.Point(4, 41)
        Me.tpProcesoInterno.Name = "tpProcesoInterno"
        Me.tpProcesoInterno.Padding = New System.Windows.Forms.Padding(10)
        Me.tpProcesoInterno.Size = New System.Drawing.Size(1883, 499)
        Me.tpProcesoInterno.TabIndex = 0
        Me.tpProcesoInterno.Text = "UNIDADES"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(1168, 10)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgUnidades)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel1.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgResumenEnvases)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label25)
        Me.SplitContainer1.Panel2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SplitContainer1.Size = New System.Drawing.Size(705, 479)
        Me.SplitContainer1.SplitterDistance = 260
        Me.SplitContainer1.TabIndex = 332
        '
        'dgUnidades
        '
        Me.dgUnidades.AllowUserToAddRows = False
        Me.dgUnidades.AllowUserToDeleteRows = False
        Me.dgUnidades.AllowUserToResizeRows = False
        Me.dgUnidades.BackgroundColor = System.Drawing.Color.White
        Me.dgUnidades.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgUnidades.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNivel, Me.cNNivel, Me.cCantidad, Me.cUdsPtesValidar})
        Me.dgUnidades.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgUnidades.Location = New System.Drawing.Point(0, 30)
        Me.dgUnidades.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dgUnidades.MultiSelect = False
        Me.dgUnidades.Name = "dgUnidades"
        Me.dgUnidades.ReadOnly = True
        Me.dgUnidades.RowHeadersVisible = False
        Me.dgUnidades.RowHeadersWidth = 43
        Me.dgUnidades.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgUnidades.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgUnidades.RowTemplate.Height = 55
        Me.dgUnidades.Size = New System.Drawing.Size(705, 230)
        Me.dgUnidades.TabIndex = 339
        '
        'cNivel
        '
        Me.cNivel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cNivel.DataPropertyName = "Nivel"
        Me.cNivel.HeaderText = "Estado"
        Me.cNivel.Name = "cNivel"
        Me.cNivel.ReadOnly = True
        Me.cNivel.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cNNivel
        '
        Me.cNNivel.DataPropertyName = "NNivel"
        Me.cNNivel.HeaderText = "NNivel"
        Me.cNNivel.Name = "cNNivel"
        Me.cNNivel.ReadOnly = True
        Me.cNNivel.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNNivel.Visible = False
        '
        'cCantidad
        '
        Me.cCantidad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.cCantidad.DataPropertyName = "Cantidad"
        DataGridViewCellStyle131.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidad.DefaultCellStyle = DataGridViewCellStyle131
        Me.cCantidad.HeaderText = "Uds. Validadas"
        Me.cCantidad.Name = "cCantidad"
        Me.cCantidad.ReadOnly = True
        Me.cCantidad.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCantidad.Width = 174
        '
        'cUdsPtesValidar
        '
        DataGridViewCellStyle132.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cUdsPtesValidar.DefaultCellStyle = DataGridViewCellStyle132
        Me.cUdsPtesValidar.HeaderText = "Uds. Ptes. Validar"
        Me.cUdsPtesValidar.Name = "cUdsPtesValidar"
        Me.cUdsPtesValidar.ReadOnly = True
        Me.cUdsPtesValidar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cUdsPtesValidar.Visible = False
        Me.cUdsPtesValidar.Width = 200
        '
        'tpProcesoExterno
        '
        Me.tpProcesoExterno.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tpProcesoExterno.Controls.Add(Me.TabControl2)
        Me.tpProcesoExterno.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpProcesoExterno.Location = New System.Drawing.Point(4, 41)
        Me.tpProcesoExterno.Name = "tpProcesoExterno"
        Me.tpProcesoExterno.Padding = New System.Windows.Forms.Padding(10)
        Me.tpProcesoExterno.Size = New System.Drawing.Size(1883, 499)
        Me.tpProcesoExterno.TabIndex = 4
        Me.tpProcesoExterno.Text = "UNIDADES"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.tpArticulosSemielaborados)
        Me.TabControl2.Controls.Add(Me.tpMateriasPrimas)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl2.HotTrack = True
        Me.TabControl2.ItemSize = New System.Drawing.Size(200, 40)
        Me.TabControl2.Location = New System.Drawing.Point(10, 10)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(1863, 479)
        Me.TabControl2.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl2.TabIndex = 0
        '
        'tpArticulosSemielaborados
        '
        Me.tpArticulosSemielaborados.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tpArticulosSemielaborados.Controls.Add(Me.dgUnidadesProcesoExterno)
        Me.tpArticulosSemielaborados.Controls.Add(Me.Panel8)
        Me.tpArticulosSemielaborados.Controls.Add(Me.Label31)
        Me.tpArticulosSemielaborados.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpArticulosSemielaborados.Location = New System.Drawing.Point(4, 44)
        Me.tpArticulosSemielaborados.Name = "tpArticulosSemielaborados"
        Me.tpArticulosSemielaborados.Padding = New System.Windows.Forms.Padding(3)
        Me.tpArticulosSemielaborados.Size = New System.Drawing.Size(1855, 431)
        Me.tpArticulosSemielaborados.TabIndex = 1
        Me.tpArticulosSemielaborados.Text = "ARTÍCULOS"
        '
        'dgUnidadesProcesoExterno
        '
        Me.dgUnidadesProcesoExterno.AllowUserToAddRows = False
        Me.dgUnidadesProcesoExterno.AllowUserToDeleteRows = False
        Me.dgUnidadesProcesoExterno.AllowUserToOrderColumns = True
        Me.dgUnidadesProcesoExterno.AllowUserToResizeRows = False
        Me.dgUnidadesProcesoExterno.BackgroundColor = System.Drawing.Color.White
        Me.dgUnidadesProcesoExterno.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgUnidadesProcesoExterno.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cEstado, Me.cPtesEntregar, Me.cEntegadas, Me.cRecibidas})
        DataGridViewCellStyle128.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle128.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle128.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle128.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle128.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle128.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle128.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgUnidadesProcesoExterno.DefaultCellStyle = DataGridViewCellStyle128
        Me.dgUnidadesProcesoExterno.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgUnidadesProcesoExterno.Location = New System.Drawing.Point(143, 41)
        Me.dgUnidadesProcesoExterno.Name = "dgUnidadesProcesoExterno"
        Me.dgUnidadesProcesoExterno.ReadOnly = True
        Me.dgUnidadesProcesoExterno.RowHeadersVisible = False
        Me.dgUnidadesProcesoExterno.RowHeadersWidth = 43
        Me.dgUnidadesProcesoExterno.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgUnidadesProcesoExterno.RowTemplate.Height = 50
        Me.dgUnidadesProcesoExterno.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgUnidadesProcesoExterno.Size = New System.Drawing.Size(1709, 387)
        Me.dgUnidadesProcesoExterno.TabIndex = 326
        '
        'cEstado
        '
        Me.cEstado.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cEstado.HeaderText = "Estado"
        Me.cEstado.Name = "cEstado"
        Me.cEstado.ReadOnly = True
        Me.cEstado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cPtesEntregar
        '
        DataGridViewCellStyle129.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPtesEntregar.DefaultCellStyle = DataGridViewCellStyle129
        Me.cPtesEntregar.HeaderText = "Ptes. Entregar"
        Me.cPtesEntregar.Name = "cPtesEntregar"
        Me.cPtesEntregar.ReadOnly = True
        Me.cPtesEntregar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cPtesEntregar.Width = 120
        '
        'cEntegadas
        '
        DataGridViewCellStyle130.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cEntegadas.DefaultCellStyle = DataGridViewCellStyle130
        Me.cEntegadas.HeaderText = "Uds. Entegadas"
        Me.cEntegadas.Name = "cEntegadas"
        Me.cEntegadas.ReadOnly = True
        Me.cEntegadas.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cEntegadas.Width = 120
        '
        'cRecibidas
        '
        DataGridViewCellStyle125.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cRecibidas.DefaultCellStyle = DataGridViewCellStyle125
        Me.cRecibidas.HeaderText = "Uds. Recibidas"
        Me.cRecibidas.Name = "cRecibidas"
        Me.cRecibidas.ReadOnly = True
        Me.cRecibidas.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cRecibidas.Width = 120
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel8.Controls.Add(Me.FlowLayoutPanel8)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel8.Location = New System.Drawing.Point(3, 41)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(140, 387)
        Me.Panel8.TabIndex = 325
        '
        'FlowLayoutPanel8
        '
        Me.FlowLayoutPanel8.Controls.Add(Me.btnEntregaUnidadesOK)
        Me.FlowLayoutPanel8.Controls.Add(Me.btnEntregaUnidadesSaldo)
        Me.FlowLayoutPanel8.Controls.Add(Me.btnRecepcionUnidadesOK)
        Me.FlowLayoutPanel8.Controls.Add(Me.btnRecepcionUnidadesSaldo)
        Me.FlowLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel8.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel8.Name = "FlowLayoutPanel8"
        Me.FlowLayoutPanel8.Size = New System.Drawing.Size(140, 387)
        Me.FlowLayoutPanel8.TabIndex = 322
        '
        'btnEntregaUnidadesOK
        '
        Me.btnEntregaUnidadesOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnEntregaUnidadesOK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEntregaUnidadesOK.Image = CType(resources.GetObject("btnEntregaUnidadesOK.Image"), System.Drawing.Image)
        Me.btnEntregaUnidadesOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEntregaUnidadesOK.Location = New System.Drawing.Point(3, 3)
        Me.btnEntregaUnidadesOK.Name = "btnEntregaUnidadesOK"
        Me.btnEntregaUnidadesOK.Size = New System.Drawing.Size(131, 53)
        Me.btnEntregaUnidadesOK.TabIndex = 319
        Me.btnEntregaUnidadesOK.Text = "Entrega   (OK)"
        Me.btnEntregaUnidadesOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEntregaUnidadesOK.UseVisualStyleBackColor = False
        '
        'btnEntregaUnidadesSaldo
        '
        Me.btnEntregaUnidadesSaldo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnEntregaUnidadesSaldo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEntregaUnidadesSaldo.Image = CType(resources.GetObject("btnEntregaUnidadesSaldo.Image"), System.Drawing.Image)
        Me.btnEntregaUnidadesSaldo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEntregaUnidadesSaldo.Location = New System.Drawing.Point(3, 62)
        Me.btnEntregaUnidadesSaldo.Name = "btnEntregaUnidadesSaldo"
        Me.btnEntregaUnidadesSaldo.Size = New System.Drawing.Size(131, 53)
        Me.btnEntregaUnidadesSaldo.TabIndex = 323
        Me.btnEntregaUnidadesSaldo.Text = "Entrega   (Saldo)"
        Me.btnEntregaUnidadesSaldo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEntregaUnidadesSaldo.UseVisualStyleBackColor = False
        '
        'btnRecepcionUnidadesOK
        '
        Me.btnRecepcionUnidadesOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnRecepcionUnidadesOK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRecepcionUnidadesOK.Image = CType(resources.GetObject("btnRecepcionUnidadesOK.Image"), System.Drawing.Image)
        Me.btnRecepcionUnidadesOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRecepcionUnidadesOK.Location = New System.Drawing.Point(3, 121)
        Me.btnRecepcionUnidadesOK.Name = "btnRecepcionUnidadesOK"
        Me.btnRecepcionUnidadesOK.Size = New System.Drawing.Size(131, 53)
        Me.btnRecepcionUnidadesOK.TabIndex = 321
        Me.btnRecepcionUnidadesOK.Text = "Recepción (OK)"
        Me.btnRecepcionUnidadesOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRecepcionUnidadesOK.UseVisualStyleBackColor = False
        '
        'btnRecepcionUnidadesSaldo
        '
        Me.btnRecepcionUnidadesSaldo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnRecepcionUnidadesSaldo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRecepcionUnidadesSaldo.Image = CType(resources.GetObject("btnRecepcionUnidadesSaldo.Image"), System.Drawing.Image)
        Me.btnRecepcionUnidadesSaldo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRecepcionUnidadesSaldo.Location = New System.Drawing.Point(3, 180)
        Me.btnRecepcionUnidadesSaldo.Name = "btnRecepcionUnidadesSaldo"
        Me.btnRecepcionUnidadesSaldo.Size = New System.Drawing.Size(131, 53)
        Me.btnRecepcionUnidadesSaldo.TabIndex = 322
        Me.btnRecepcionUnidadesSaldo.Text = "Recepción (Saldo)"
        Me.btnRecepcionUnidadesSaldo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRecepcionUnidadesSaldo.UseVisualStyleBackColor = False
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.LightBlue
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(3, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(1849, 38)
        Me.Label31.TabIndex = 321
        Me.Label31.Text = "ENVÍO/RECECPCIÓN DE ARTÍCULOS SEMIELABORADOS"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpMateriasPrimas
        '
        Me.tpMateriasPrimas.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tpMateriasPrimas.Controls.Add(Me.dgMateriasPrimas)
        Me.tpMateriasPrimas.Controls.Add(Me.Panel7)
        Me.tpMateriasPrimas.Controls.Add(Me.Label22)
        Me.tpMateriasPrimas.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpMateriasPrimas.Location = New System.Drawing.Point(4, 44)
        Me.tpMateriasPrimas.Name = "tpMateriasPrimas"
        Me.tpMateriasPrimas.Padding = New System.Windows.Forms.Padding(3)
        Me.tpMateriasPrimas.Size = New System.Drawing.Size(1855, 431)
        Me.tpMateriasPrimas.TabIndex = 0
        Me.tpMateriasPrimas.Text = "MATERIAS PRIMAS"
        '
        'dgMateriasPrimas
        '
        Me.dgMateriasPrimas.AllowUserToAddRows = False
        Me.dgMateriasPrimas.AllowUserToDeleteRows = False
        Me.dgMateriasPrimas.AllowUserToOrderColumns = True
        Me.dgMateriasPrimas.AllowUserToResizeRows = False
        Me.dgMateriasPrimas.BackgroundColor = System.Drawing.Color.White
        Me.dgMateriasPrimas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMateriasPrimas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cReferenciaMP, Me.cNombreMP, Me.cColorMP, Me.cMedidaMP, Me.cCantidadEnviadaMP, Me.cCantRecibidaMP})
        DataGridViewCellStyle123.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle123.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle123.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle123.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle123.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle123.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle123.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgMateriasPrimas.DefaultCellStyle = DataGridViewCellStyle123
        Me.dgMateriasPrimas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMateriasPrimas.Location = New System.Drawing.Point(143, 41)
        Me.dgMateriasPrimas.Name = "dgMateriasPrimas"
        Me.dgMateriasPrimas.ReadOnly = True
        Me.dgMateriasPrimas.RowHeadersVisible = False
        Me.dgMateriasPrimas.RowHeadersWidth = 43
        Me.dgMateriasPrimas.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgMateriasPrimas.RowTemplate.Height = 50
        Me.dgMateriasPrimas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgMateriasPrimas.Size = New System.Drawing.Size(1709, 387)
        Me.dgMateriasPrimas.TabIndex = 322
        '
        'cReferenciaMP
        '
        Me.cReferenciaMP.HeaderText = "Referencia"
        Me.cReferenciaMP.Name = "cReferenciaMP"
        Me.cReferenciaMP.ReadOnly = True
        Me.cReferenciaMP.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cReferenciaMP.Width = 150
        '
        'cNombreMP
        '
        Me.cNombreMP.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cNombreMP.HeaderText = "Materia Prima"
        Me.cNombreMP.Name = "cNombreMP"
        Me.cNombreMP.ReadOnly = True
        Me.cNombreMP.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cColorMP
        '
        Me.cColorMP.HeaderText = "Color"
        Me.cColorMP.Name = "cColorMP"
        Me.cColorMP.ReadOnly = True
        Me.cColorMP.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cColorMP.Width = 150
        '
        'cMedidaMP
        '
        Me.cMedidaMP.HeaderText = "Medida"
        Me.cMedidaMP.Name = "cMedidaMP"
        Me.cMedidaMP.ReadOnly = True
        Me.cMedidaMP.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cCantidadEnviadaMP
        '
        DataGridViewCellStyle126.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadEnviadaMP.DefaultCellStyle = DataGridViewCellStyle126
        Me.cCantidadEnviadaMP.HeaderText = "Cant. Enviada"
        Me.cCantidadEnviadaMP.Name = "cCantidadEnviadaMP"
        Me.cCantidadEnviadaMP.ReadOnly = True
        Me.cCantidadEnviadaMP.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCantidadEnviadaMP.Width = 120
        '
        'cCantRecibidaMP
        '
        DataGridViewCellStyle127.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantRecibidaMP.DefaultCellStyle = DataGridViewCellStyle127
        Me.cCantRecibidaMP.HeaderText = "Cant. Recibida"
        Me.cCantRecibidaMP.Name = "cCantRecibidaMP"
        Me.cCantRecibidaMP.ReadOnly = True
        Me.cCantRecibidaMP.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCantRecibidaMP.Width = 120
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel7.Controls.Add(Me.FlowLayoutPanel9)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel7.Location = New System.Drawing.Point(3, 41)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(140, 387)
        Me.Panel7.TabIndex = 323
        '
        'FlowLayoutPanel9
        '
        Me.FlowLayoutPanel9.Controls.Add(Me.btnNuevaEntregaMP)
        Me.FlowLayoutPanel9.Controls.Add(Me.btnNuevaRecepcionMP)
        Me.FlowLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel9.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel9.Name = "FlowLayoutPanel9"
        Me.FlowLayoutPanel9.Size = New System.Drawing.Size(140, 387)
        Me.FlowLayoutPanel9.TabIndex = 322
        '
        'btnNuevaEntregaMP
        '
        Me.btnNuevaEntregaMP.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevaEntregaMP.Image = CType(resources.GetObject("btnNuevaEntregaMP.Image"), System.Drawing.Image)
        Me.btnNuevaEntregaMP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuevaEntregaMP.Location = New System.Drawing.Point(3, 3)
        Me.btnNuevaEntregaMP.Name = "btnNuevaEntregaMP"
        Me.btnNuevaEntregaMP.Size = New System.Drawing.Size(131, 53)
        Me.btnNuevaEntregaMP.TabIndex = 319
        Me.btnNuevaEntregaMP.Text = "Entrega"
        Me.btnNuevaEntregaMP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuevaEntregaMP.UseVisualStyleBackColor = True
        '
        'btnNuevaRecepcionMP
        '
        Me.btnNuevaRecepcionMP.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevaRecepcionMP.Image = CType(resources.GetObject("btnNuevaRecepcionMP.Image"), System.Drawing.Image)
        Me.btnNuevaRecepcionMP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuevaRecepcionMP.Location = New System.Drawing.Point(3, 62)
        Me.btnNuevaRecepcionMP.Name = "btnNuevaRecepcionMP"
        Me.btnNuevaRecepcionMP.Size = New System.Drawing.Size(131, 53)
        Me.btnNuevaRecepcionMP.TabIndex = 321
        Me.btnNuevaRecepcionMP.Text = "Recepción"
        Me.btnNuevaRecepcionMP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuevaRecepcionMP.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.LightBlue
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(3, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(1849, 38)
        Me.Label22.TabIndex = 320
        Me.Label22.Text = "ENVÍO/RECECPCIÓN DE MATERIAS PRIMAS"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpRevision
        '
        Me.tpRevision.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tpRevision.Controls.Add(Me.dgUnidadesRevisadas)
        Me.tpRevision.Controls.Add(Me.Label12)
        Me.tpRevision.Controls.Add(Me.pRevision)
        Me.tpRevision.Location = New System.Drawing.Point(4, 41)
        Me.tpRevision.Name = "tpRevision"
        Me.tpRevision.Size = New System.Drawing.Size(1883, 499)
        Me.tpRevision.TabIndex = 6
        Me.tpRevision.Text = "REVISIÓN"
        '
        'dgUnidadesRevisadas
        '
        Me.dgUnidadesRevisadas.AllowUserToAddRows = False
        Me.dgUnidadesRevisadas.AllowUserToDeleteRows = False
        Me.dgUnidadesRevisadas.AllowUserToResizeRows = False
        Me.dgUnidadesRevisadas.BackgroundColor = System.Drawing.Color.White
        Me.dgUnidadesRevisadas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgUnidadesRevisadas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cEstadoRevisadas, Me.cCantidadRevisadas})
        Me.dgUnidadesRevisadas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgUnidadesRevisadas.Location = New System.Drawing.Point(165, 30)
        Me.dgUnidadesRevisadas.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dgUnidadesRevisadas.MultiSelect = False
        Me.dgUnidadesRevisadas.Name = "dgUnidadesRevisadas"
        Me.dgUnidadesRevisadas.ReadOnly = True
        Me.dgUnidadesRevisadas.RowHeadersVisible = False
        Me.dgUnidadesRevisadas.RowHeadersWidth = 43
        Me.dgUnidadesRevisadas.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgUnidadesRevisadas.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgUnidadesRevisadas.RowTemplate.Height = 55
        Me.dgUnidadesRevisadas.Size = New System.Drawing.Size(1718, 469)
        Me.dgUnidadesRevisadas.TabIndex = 341
        '
        'cEstadoRevisadas
        '
        Me.cEstadoRevisadas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cEstadoRevisadas.DataPropertyName = "Nivel"
        Me.cEstadoRevisadas.HeaderText = "Estado"
        Me.cEstadoRevisadas.Name = "cEstadoRevisadas"
        Me.cEstadoRevisadas.ReadOnly = True
        Me.cEstadoRevisadas.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cCantidadRevisadas
        '
        Me.cCantidadRevisadas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.cCantidadRevisadas.DataPropertyName = "Cantidad"
        DataGridViewCellStyle124.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadRevisadas.DefaultCellStyle = DataGridViewCellStyle124
        Me.cCantidadRevisadas.HeaderText = "Uds. Validadas"
        Me.cCantidadRevisadas.Name = "cCantidadRevisadas"
        Me.cCantidadRevisadas.ReadOnly = True
        Me.cCantidadRevisadas.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCantidadRevisadas.Width = 174
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.LightBlue
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(165, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(1718, 30)
        Me.Label12.TabIndex = 340
        Me.Label12.Text = "RESUMEN UNIDADES"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pRevision
        '
        Me.pRevision.BackColor = System.Drawing.Color.LightSteelBlue
        Me.pRevision.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pRevision.Controls.Add(Me.FlowLayoutPanel1)
        Me.pRevision.Controls.Add(Me.Label1)
        Me.pRevision.Dock = System.Windows.Forms.DockStyle.Left
        Me.pRevision.Location = New System.Drawing.Point(0, 0)
        Me.pRevision.Name = "pRevision"
        Me.pRevision.Size = New System.Drawing.Size(165, 499)
        Me.pRevision.TabIndex = 331
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.btnRevisar)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnCancelarRevision)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnImprimirUnidadesRevision)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 30)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(163, 190)
        Me.FlowLayoutPanel1.TabIndex = 331
        '
        'btnRevisar
        '
        Me.btnRevisar.Enabled = False
        Me.btnRevisar.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRevisar.Image = CType(resources.GetObject("btnRevisar.Image"), System.Drawing.Image)
        Me.btnRevisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRevisar.Location = New System.Drawing.Point(1, 1)
        Me.btnRevisar.Margin = New System.Windows.Forms.Padding(1)
        Me.btnRevisar.Name = "btnRevisar"
        Me.btnRevisar.Size = New System.Drawing.Size(162, 40)
        Me.btnRevisar.TabIndex = 149
        Me.btnRevisar.Text = "Revisar"
        Me.btnRevisar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRevisar.UseVisualStyleBackColor = True
        '
        'btnCancelarRevision
        '
        Me.btnCancelarRevision.Enabled = False
        Me.btnCancelarRevision.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelarRevision.Image = CType(resources.GetObject("btnCancelarRevision.Image"), System.Drawing.Image)
        Me.btnCancelarRevision.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelarRevision.Location = New System.Drawing.Point(1, 43)
        Me.btnCancelarRevision.Margin = New System.Windows.Forms.Padding(1)
        Me.btnCancelarRevision.Name = "btnCancelarRevision"
        Me.btnCancelarRevision.Size = New System.Drawing.Size(162, 40)
        Me.btnCancelarRevision.TabIndex = 374
        Me.btnCancelarRevision.Text = "Cancelar Rev."
        Me.btnCancelarRevision.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelarRevision.UseVisualStyleBackColor = True
        '
        'btnImprimirUnidadesRevision
        '
        Me.btnImprimirUnidadesRevision.Enabled = False
        Me.btnImprimirUnidadesRevision.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimirUnidadesRevision.Image = CType(resources.GetObject("btnImprimirUnidadesRevision.Image"), System.Drawing.Image)
        Me.btnImprimirUnidadesRevision.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImprimirUnidadesRevision.Location = New System.Drawing.Point(1, 85)
        Me.btnImprimirUnidadesRevision.Margin = New System.Windows.Forms.Padding(1)
        Me.btnImprimirUnidadesRevision.Name = "btnImprimirUnidadesRevision"
        Me.btnImprimirUnidadesRevision.Size = New System.Drawing.Size(162, 40)
        Me.btnImprimirUnidadesRevision.TabIndex = 372
        Me.btnImprimirUnidadesRevision.Text = "Impr. Unidades"
        Me.btnImprimirUnidadesRevision.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImprimirUnidadesRevision.UseVisualStyleBackColor = True
        Me.btnImprimirUnidadesRevision.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.SkyBlue
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(163, 30)
        Me.Label1.TabIndex = 331
        Me.Label1.Text = "REVISIÓN"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpParametros
        '
        Me.tpParametros.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tpParametros.Controls.Add(Me.dgParametros)
        Me.tpParametros.Controls.Add(Me.Label8)
        Me.tpParametros.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpParametros.Location = New System.Drawing.Point(4, 41)
        Me.tpParametros.Name = "tpParametros"
        Me.tpParametros.Padding = New System.Windows.Forms.Padding(10)
        Me.tpParametros.Size = New System.Drawing.Size(1883, 499)
        Me.tpParametros.TabIndex = 1
        Me.tpParametros.Text = "PARÁMETROS"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.LightBlue
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(1863, 38)
        Me.Label8.TabIndex = 319
        Me.Label8.Text = "PARÁMETROS PROCESO"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpConsumoMateriasPrimas
        '
        Me.tpConsumoMateriasPrimas.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tpConsumoMateriasPrimas.Controls.Add(Me.dgResumenMP)
        Me.tpConsumoMateriasPrimas.Controls.Add(Me.Panel9)
        Me.tpConsumoMateriasPrimas.Controls.Add(Me.Label33)
        Me.tpConsumoMateriasPrimas.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpConsumoMateriasPrimas.Location = New System.Drawing.Point(4, 41)
        Me.tpConsumoMateriasPrimas.Name = "tpConsumoMateriasPrimas"
        Me.tpConsumoMateriasPrimas.Padding = New System.Windows.Forms.Padding(10)
        Me.tpConsumoMateriasPrimas.Size = New System.Drawing.Size(1883, 499)
        Me.tpConsumoMateriasPrimas.TabIndex = 5
        Me.tpConsumoMateriasPrimas.Text = "CONSUMO M.P."
        '
        'dgResumenMP
        '
        Me.dgResumenMP.AllowUserToAddRows = False
        Me.dgResumenMP.AllowUserToDeleteRows = False
        Me.dgResumenMP.AllowUserToOrderColumns = True
        Me.dgResumenMP.BackgroundColor = System.Drawing.Color.White
        Me.dgResumenMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    End Sub
End Class
