Partial Class frmArticulos
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArticulos))
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Panel40.Size = New System.Drawing.Size(468, 34)
        Me.Panel40.TabIndex = 169
        '
        'btnAñadirAdjunto
        '
        Me.btnAñadirAdjunto.BackColor = System.Drawing.Color.White
        Me.btnAñadirAdjunto.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirAdjunto.ForeColor = System.Drawing.Color.Black
        Me.btnAñadirAdjunto.Image = CType(resources.GetObject("btnAñadirAdjunto.Image"), System.Drawing.Image)
        Me.btnAñadirAdjunto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAñadirAdjunto.Location = New System.Drawing.Point(5, 6)
        Me.btnAñadirAdjunto.Name = "btnAñadirAdjunto"
        Me.btnAñadirAdjunto.Size = New System.Drawing.Size(148, 22)
        Me.btnAñadirAdjunto.TabIndex = 140
        Me.btnAñadirAdjunto.TabStop = False
        Me.btnAñadirAdjunto.Text = "Añadir Tasa"
        Me.btnAñadirAdjunto.UseVisualStyleBackColor = False
        '
        'tpComposicion
        '
        Me.tpComposicion.Controls.Add(Me.gbComposicionArticulo)
        Me.tpComposicion.Controls.Add(Me.pDescomponer)
        Me.tpComposicion.Location = New System.Drawing.Point(4, 22)
        Me.tpComposicion.Name = "tpComposicion"
        Me.tpComposicion.Padding = New System.Windows.Forms.Padding(3)
        Me.tpComposicion.Size = New System.Drawing.Size(996, 516)
        Me.tpComposicion.TabIndex = 5
        Me.tpComposicion.Text = "Composición"
        Me.tpComposicion.UseVisualStyleBackColor = True
        '
        'gbComposicionArticulo
        '
        Me.gbComposicionArticulo.Controls.Add(Me.dgComposicion)
        Me.gbComposicionArticulo.Controls.Add(Me.Panel18)
        Me.gbComposicionArticulo.Controls.Add(Me.Panel17)
        Me.gbComposicionArticulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbComposicionArticulo.Location = New System.Drawing.Point(3, 38)
        Me.gbComposicionArticulo.Name = "gbComposicionArticulo"
        Me.gbComposicionArticulo.Size = New System.Drawing.Size(994, 479)
        Me.gbComposicionArticulo.TabIndex = 225
        Me.gbComposicionArticulo.TabStop = False
        Me.gbComposicionArticulo.Text = "Composición Artículo"
        '
        'dgComposicion
        '
        Me.dgComposicion.AllowUserToResizeColumns = False
        Me.dgComposicion.AllowUserToResizeRows = False
        Me.dgComposicion.BackgroundColor = System.Drawing.Color.White
        Me.dgComposicion.ColumnHeadersHeight = 21
        Me.dgComposicion.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgComposicion.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNArticuloCompuesto, Me.cReferenciaCompuesto, Me.cArticuloCompuesto, Me.cTallaCompuesto, Me.cColorCompuesto, Me.cCantidadCompuesto, Me.cMedidaCompuesto, Me.cCantidadMedidaCompuesto, Me.cCosteCompuesto})
        Me.dgComposicion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgComposicion.Location = New System.Drawing.Point(3, 17)
        Me.dgComposicion.Name = "dgComposicion"
        Me.dgComposicion.RowHeadersWidth = 43
        Me.dgComposicion.Size = New System.Drawing.Size(953, 427)
        Me.dgComposicion.TabIndex = 22
        '
        'cNArticuloCompuesto
        '
        Me.cNArticuloCompuesto.Frozen = True
        Me.cNArticuloCompuesto.HeaderText = "Nº Artículo"
        Me.cNArticuloCompuesto.Name = "cNArticuloCompuesto"
        Me.cNArticuloCompuesto.ReadOnly = True
        Me.cNArticuloCompuesto.Visible = False
        '
        'cReferenciaCompuesto
        '
        Me.cReferenciaCompuesto.Frozen = True
        Me.cReferenciaCompuesto.HeaderText = "Referencia"
        Me.cReferenciaCompuesto.Name = "cReferenciaCompuesto"
        '
        'cArticuloCompuesto
        '
        Me.cArticuloCompuesto.Frozen = True
        Me.cArticuloCompuesto.HeaderText = "Artículo"
        Me.cArticuloCompuesto.Name = "cArticuloCompuesto"
        Me.cArticuloCompuesto.Width = 300
        '
        'cTallaCompuesto
        '
        Me.cTallaCompuesto.Frozen = True
        Me.cTallaCompuesto.HeaderText = "Talla"
        Me.cTallaCompuesto.Name = "cTallaCompuesto"
        '
        'cColorCompuesto
        '
        Me.cColorCompuesto.Frozen = True
        Me.cColorCompuesto.HeaderText = "Color"
        Me.cColorCompuesto.Name = "cColorCompuesto"
        '
        'cCantidadCompuesto
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadCompuesto.DefaultCellStyle = DataGridViewCellStyle30
        Me.cCantidadCompuesto.Frozen = True
        Me.cCantidadCompuesto.HeaderText = "Cantidad"
        Me.cCantidadCompuesto.Name = "cCantidadCompuesto"
        Me.cCantidadCompuesto.Width = 80
        '
        'cMedidaCompuesto
        '
        Me.cMedidaCompuesto.Frozen = True
        Me.cMedidaCompuesto.HeaderText = "Medida"
        Me.cMedidaCompuesto.Name = "cMedidaCompuesto"
        '
        'cCantidadMedidaCompuesto
        '
        Me.cCantidadMedidaCompuesto.Frozen = True
        Me.cCantidadMedidaCompuesto.HeaderText = "Cantidad Compuesto"
        Me.cCantidadMedidaCompuesto.Name = "cCantidadMedidaCompuesto"
        Me.cCantidadMedidaCompuesto.ReadOnly = True
        Me.cCantidadMedidaCompuesto.Visible = False
        '
        'cCosteCompuesto
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCosteCompuesto.DefaultCellStyle = DataGridViewCellStyle27
        Me.cCosteCompuesto.HeaderText = "Coste"
        Me.cCosteCompuesto.Name = "cCosteCompuesto"
        Me.cCosteCompuesto.ReadOnly = True
        Me.cCosteCompuesto.Width = 80
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.lbCosteComposicion)
        Me.Panel18.Controls.Add(Me.Label17)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel18.Location = New System.Drawing.Point(3, 444)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(953, 32)
        Me.Panel18.TabIndex = 165
        '
        'lbCosteComposicion
        '
        Me.lbCosteComposicion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbCosteComposicion.BackColor = System.Drawing.SystemColors.Info
        Me.lbCosteComposicion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCosteComposicion.Location = New System.Drawing.Point(830, 7)
        Me.lbCosteComposicion.Name = "lbCosteComposicion"
        Me.lbCosteComposicion.Size = New System.Drawing.Size(88, 19)
        Me.lbCosteComposicion.TabIndex = 21
        Me.lbCosteComposicion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(670, 10)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(154, 13)
        Me.Label17.TabIndex = 20
        Me.Label17.Text = "Total Coste Composición:"
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.btnBuscarArticuloComposicion)
        Me.Panel17.Controls.Add(Me.btnEliminarArticulo)
        Me.Panel17.Controls.Add(Me.btnAñadirArticulo)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel17.Location = New System.Drawing.Point(956, 17)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(35, 459)
        Me.Panel17.TabIndex = 164
        '
        'pDescomponer
        '
        Me.pDescomponer.Controls.Add(Me.ckDescomponer)
        Me.pDescomponer.Dock = System.Windows.Forms.DockStyle.Top
        Me.pDescomponer.Location = New System.Drawing.Point(3, 3)
        Me.pDescomponer.Name = "pDescomponer"
        Me.pDescomponer.Size = New System.Drawing.Size(994, 35)
        Me.pDescomponer.TabIndex = 226
        '
        'ckDescomponer
        '
        Me.ckDescomponer.AutoSize = True
        Me.ckDescomponer.Location = New System.Drawing.Point(14, 10)
        Me.ckDescomponer.Name = "ckDescomponer"
        Me.ckDescomponer.Size = New System.Drawing.Size(335, 17)
        Me.ckDescomponer.TabIndex = 0
        Me.ckDescomponer.Text = "Descomponer automaticamente el Artículo al realizar una Entrada"
        Me.ckDescomponer.UseVisualStyleBackColor = True
        '
        'tpMateriasPrimas
        '
        Me.tpMateriasPrimas.Controls.Add(Me.Panel12)
        Me.tpMateriasPrimas.Controls.Add(Me.gbDatosGeneralesMateriasPrimas)
        Me.tpMateriasPrimas.Location = New System.Drawing.Point(4, 22)
        Me.tpMateriasPrimas.Name = "tpMateriasPrimas"
        Me.tpMateriasPrimas.Size = New System.Drawing.Size(996, 516)
        Me.tpMateriasPrimas.TabIndex = 6
        Me.tpMateriasPrimas.Text = "Materias Primas"
        Me.tpMateriasPrimas.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.gbMateriasPrimasUnicas)
        Me.Panel12.Controls.Add(Me.gbMateriasPrimasCombinaciones)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(0, 70)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(1000, 450)
        Me.Panel12.TabIndex = 14
        '
        'gbMateriasPrimasUnicas
        '
        Me.gbMateriasPrimasUnicas.Controls.Add(Me.TableLayoutPanel1)
        Me.gbMateriasPrimasUnicas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbMateriasPrimasUnicas.Location = New System.Drawing.Point(0, 0)
        Me.gbMateriasPrimasUnicas.Name = "gbMateriasPrimasUnicas"
        Me.gbMateriasPrimasUnicas.Size = New System.Drawing.Size(1000, 450)
        Me.gbMateriasPrimasUnicas.TabIndex = 2
        Me.gbMateriasPrimasUnicas.TabStop = False
        Me.gbMateriasPrimasUnicas.Text = "Composición de Materias Primas del Artículo"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel8, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel9, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel10, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 17)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(994, 430)
        Me.TableLayoutPanel1.TabIndex = 207
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.dgMateriasPrimas)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(23, 3)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(928, 384)
        Me.Panel8.TabIndex = 0
        '
        'dgMateriasPrimas
        '
        Me.dgMateriasPrimas.AllowUserToResizeRows = False
        Me.dgMateriasPrimas.BackgroundColor = System.Drawing.Color.White
        Me.dgMateriasPrimas.ColumnHeadersHeight = 21
        Me.dgMateriasPrimas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgMateriasPrimas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cPorcentajeMatPrima, Me.cCantidadMatPrima, Me.cUdMateriaPrima, Me.cNMateriaPrima, Me.cReferenciaMP, Me.cNomMateriaPrima, Me.cColorMateriaPrima, Me.cCosteMatPrima, Me.cCosteTMateriaPrima, Me.cSubTotalMateriaPrima})
        Me.dgMateriasPrimas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMateriasPrimas.Location = New System.Drawing.Point(0, 0)
        Me.dgMateriasPrimas.Name = "dgMateriasPrimas"
        Me.dgMateriasPrimas.RowHeadersWidth = 43
        Me.dgMateriasPrimas.Size = New System.Drawing.Size(928, 384)
        Me.dgMateriasPrimas.TabIndex = 8
        '
        'cPorcentajeMatPrima
        '
        Me.cPorcentajeMatPrima.HeaderText = "Porc (%)"
        Me.cPorcentajeMatPrima.Name = "cPorcentajeMatPrima"
        Me.cPorcentajeMatPrima.Width = 80
        '
        'cCantidadMatPrima
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadMatPrima.DefaultCellStyle = DataGridViewCellStyle28
        Me.cCantidadMatPrima.HeaderText = "Cantidad"
        Me.cCantidadMatPrima.Name = "cCantidadMatPrima"
        Me.cCantidadMatPrima.Width = 80
        '
        'cUdMateriaPrima
        '
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cUdMateriaPrima.DefaultCellStyle = DataGridViewCellStyle29
        Me.cUdMateriaPrima.HeaderText = "Ud. Medida"
        Me.cUdMateriaPrima.Name = "cUdMateriaPrima"
        Me.cUdMateriaPrima.ReadOnly = True
        '
        'cNMateriaPrima
        '
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cNMateriaPrima.DefaultCellStyle = DataGridViewCellStyle31
        Me.cNMateriaPrima.HeaderText = "Nº Mat. Prima"
        Me.cNMateriaPrima.Name = "cNMateriaPrima"
        Me.cNMateriaPrima.ReadOnly = True
        '
        'cReferenciaMP
        '
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cReferenciaMP.DefaultCellStyle = DataGridViewCellStyle32
        Me.cReferenciaMP.HeaderText = "Ref."
        Me.cReferenciaMP.Name = "cReferenciaMP"
        Me.cReferenciaMP.ReadOnly = True
        '
        'cNomMateriaPrima
        '
        DataGridViewCellStyle59.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cNomMateriaPrima.DefaultCellStyle = DataGridViewCellStyle59
        Me.cNomMateriaPrima.HeaderText = "Materia Prima"
        Me.cNomMateriaPrima.Name = "cNomMateriaPrima"
        Me.cNomMateriaPrima.ReadOnly = True
        Me.cNomMateriaPrima.Width = 200
        '
        'cColorMateriaPrima
        '
        DataGridViewCellStyle60.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cColorMateriaPrima.DefaultCellStyle = DataGridViewCellStyle60
        Me.cColorMateriaPrima.HeaderText = "Color"
        Me.cColorMateriaPrima.Name = "cColorMateriaPrima"
        Me.cColorMateriaPrima.ReadOnly = True
        Me.cColorMateriaPrima.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cColorMateriaPrima.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'cCosteMatPrima
        '
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle61.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cCosteMatPrima.DefaultCellStyle = DataGridViewCellStyle61
        Me.cCosteMatPrima.HeaderText = "Pr. Uni."
        Me.cCosteMatPrima.Name = "cCosteMatPrima"
        Me.cCosteMatPrima.ReadOnly = True
        Me.cCosteMatPrima.Width = 80
        '
        'cCosteTMateriaPrima
        '
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle62.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cCosteTMateriaPrima.DefaultCellStyle = DataGridViewCellStyle62
        Me.cCosteTMateriaPrima.HeaderText = "Coste"
        Me.cCosteTMateriaPrima.Name = "cCosteTMateriaPrima"
        Me.cCosteTMateriaPrima.ReadOnly = True
        '
        'cSubTotalMateriaPrima
        '
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle63.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cSubTotalMateriaPrima.DefaultCellStyle = DataGridViewCellStyle63
        Me.cSubTotalMateriaPrima.HeaderText = "Subtotal"
        Me.cSubTotalMateriaPrima.Name = "cSubTotalMateriaPrima"
        Me.cSubTotalMateriaPrima.ReadOnly = True
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.txtCosteTotalMateriasPrimas)
        Me.Panel9.Controls.Add(Me.Label21)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel9.Location = New System.Drawing.Point(743, 393)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(208, 34)
        Me.Panel9.TabIndex = 1
        '
        'txtCosteTotalMateriasPrimas
        '
        Me.txtCosteTotalMateriasPrimas.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtCosteTotalMateriasPrimas.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCosteTotalMateriasPrimas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCosteTotalMateriasPrimas.Location = New System.Drawing.Point(115, 7)
        Me.txtCosteTotalMateriasPrimas.MaxLength = 50
        Me.txtCosteTotalMateriasPrimas.Name = "txtCosteTotalMateriasPrimas"
        Me.txtCosteTotalMateriasPrimas.ReadOnly = True
        Me.txtCosteTotalMateriasPrimas.Size = New System.Drawing.Size(86, 21)
        Me.txtCosteTotalMateriasPrimas.TabIndex = 205
        Me.txtCosteTotalMateriasPrimas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(15, 10)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(94, 15)
        Me.Label21.TabIndex = 206
        Me.Label21.Text = "Coste Total :"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.btnBuscarMatPrima)
        Me.Panel10.Controls.Add(Me.btnAñadirMatPrima)
        Me.Panel10.Controls.Add(Me.btnEliminarMatPrima)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(957, 3)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(34, 384)
        Me.Panel10.TabIndex = 2
        '
        'gbMateriasPrimasCombinaciones
        '
        Me.gbMateriasPrimasCombinaciones.Controls.Add(Me.dgCombinacionesMatPrimas)
        Me.gbMateriasPrimasCombinaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbMateriasPrimasCombinaciones.Location = New System.Drawing.Point(0, 0)
        Me.gbMateriasPrimasCombinaciones.Name = "gbMateriasPrimasCombinaciones"
        Me.gbMateriasPrimasCombinaciones.Size = New System.Drawing.Size(1000, 450)
        Me.gbMateriasPrimasCombinaciones.TabIndex = 10
        Me.gbMateriasPrimasCombinaciones.TabStop = False
        Me.gbMateriasPrimasCombinaciones.Text = "Combinaciones Disponibles"
        Me.gbMateriasPrimasCombinaciones.Visible = False
        '
        'dgCombinacionesMatPrimas
        '
        Me.dgCombinacionesMatPrimas.AllowUserToAddRows = False
        Me.dgCombinacionesMatPrimas.AllowUserToDeleteRows = False
        Me.dgCombinacionesMatPrimas.AllowUserToResizeColumns = False
        Me.dgCombinacionesMatPrimas.AllowUserToResizeRows = False
        Me.dgCombinacionesMatPrimas.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgCombinacionesMatPrimas.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgCombinacionesMatPrimas.BackgroundColor = System.Drawing.Color.White
        Me.dgCombinacionesMatPrimas.ColumnHeadersHeight = 21
        Me.dgCombinacionesMatPrimas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgCombinacionesMatPrimas.ContextMenuStrip = Me.MenuCombinacionMateriasPrimas
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle38.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgCombinacionesMatPrimas.DefaultCellStyle = DataGridViewCellStyle38
        Me.dgCombinacionesMatPrimas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgCombinacionesMatPrimas.Location = New System.Drawing.Point(3, 17)
        Me.dgCombinacionesMatPrimas.Name = "dgCombinacionesMatPrimas"
        Me.dgCombinacionesMatPrimas.ReadOnly = True
        Me.dgCombinacionesMatPrimas.RowHeadersVisible = False
        Me.dgCombinacionesMatPrimas.RowHeadersWidth = 43
        Me.dgCombinacionesMatPrimas.Size = New System.Drawing.Size(994, 430)
        Me.dgCombinacionesMatPrimas.TabIndex = 6
        '
        'MenuCombinacionMateriasPrimas
        '
        Me.MenuCombinacionMateriasPrimas.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuModificarMateriasPrimasCombinacion, Me.ToolStripSeparator6, Me.mnuCopiarMateriasPrimasCombinacion, Me.mnuPegarMateriasPrimasCombinacion})
        Me.MenuCombinacionMateriasPrimas.Name = "MenuCombinacionStock"
        Me.MenuCombinacionMateriasPrimas.Size = New System.Drawing.Size(418, 76)
        '
        'mnuModificarMateriasPrimasCombinacion
        '
        Me.mnuModificarMateriasPrimasCombinacion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuModificarMateriasPrimasCombinacion.Image = CType(resources.GetObject("mnuModificarMateriasPrimasCombinacion.Image"), System.Drawing.Image)
        Me.mnuModificarMateriasPrimasCombinacion.Name = "mnuModificarMateriasPrimasCombinacion"
        Me.mnuModificarMateriasPrimasCombinacion.Size = New System.Drawing.Size(417, 22)
        Me.mnuModificarMateriasPrimasCombinacion.Text = "Modificar Composición de Materias Primas de la Combinación"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(414, 6)
        '
        'mnuCopiarMateriasPrimasCombinacion
        '
        Me.mnuCopiarMateriasPrimasCombinacion.Image = CType(resources.GetObject("mnuCopiarMateriasPrimasCombinacion.Image"), System.Drawing.Image)
        Me.mnuCopiarMateriasPrimasCombinacion.Name = "mnuCopiarMateriasPrimasCombinacion"
        Me.mnuCopiarMateriasPrimasCombinacion.Size = New System.Drawing.Size(417, 22)
        Me.mnuCopiarMateriasPrimasCombinacion.Text = "Copiar Composición de Materias Primas"
        '
        'mnuPegarMateriasPrimasCombinacion
        '
        Me.mnuPegarMateriasPrimasCombinacion.Enabled = False
        Me.mnuPegarMateriasPrimasCombinacion.Image = CType(resources.GetObject("mnuPegarMateriasPrimasCombinacion.Image"), System.Drawing.Image)
        Me.mnuPegarMateriasPrimasCombinacion.Name = "mnuPegarMateriasPrimasCombinacion"
        Me.mnuPegarMateriasPrimasCombinacion.Size = New System.Drawing.Size(417, 22)
        Me.mnuPegarMateriasPrimasCombinacion.Text = "Pegar Composición de Materias Primas"
        '
        'gbDatosGeneralesMateriasPrimas
        '
        Me.gbDatosGeneralesMateriasPrimas.Controls.Add(Me.pMedidaMP)
        Me.gbDatosGeneralesMateriasPrimas.Controls.Add(Me.rbMateriasPrimasTallaColor)
        Me.gbDatosGeneralesMateriasPrimas.Controls.Add(Me.rbMateriasPrimasUnicas)
        Me.gbDatosGeneralesMateriasPrimas.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbDatosGeneralesMateriasPrimas.Location = New System.Drawing.Point(0, 0)
        Me.gbDatosGeneralesMateriasPrimas.Name = "gbDatosGeneralesMateriasPrimas"
        Me.gbDatosGeneralesMateriasPrimas.Size = New System.Drawing.Size(1000, 70)
        Me.gbDatosGeneralesMateriasPrimas.TabIndex = 13
        Me.gbDatosGeneralesMateriasPrimas.TabStop = False
        Me.gbDatosGeneralesMateriasPrimas.Text = "Datos Generales de Materias Primas"
        '
        'pMedidaMP
        '
        Me.pMedidaMP.Controls.Add(Me.ckFijarCantidad)
        Me.pMedidaMP.Controls.Add(Me.txtBaseMedida)
        Me.pMedidaMP.Controls.Add(Me.cbMedida)
        Me.pMedidaMP.Controls.Add(Me.Label37)
        Me.pMedidaMP.Location = New System.Drawing.Point(413, 32)
        Me.pMedidaMP.Name = "pMedidaMP"
        Me.pMedidaMP.Size = New System.Drawing.Size(339, 32)
        Me.pMedidaMP.TabIndex = 252
        '
        'ckFijarCantidad
        '
        Me.ckFijarCantidad.AutoSize = True
        Me.ckFijarCantidad.Location = New System.Drawing.Point(200, 7)
        Me.ckFijarCantidad.Name = "ckFijarCantidad"
        Me.ckFijarCantidad.Size = New System.Drawing.Size(90, 17)
        Me.ckFijarCantidad.TabIndex = 252
        Me.ckFijarCantidad.Text = "Fijar Cantidad"
        Me.ckFijarCantidad.UseVisualStyleBackColor = True
        '
        'txtBaseMedida
        '
        Me.txtBaseMedida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBaseMedida.Location = New System.Drawing.Point(76, 5)
        Me.txtBaseMedida.MaxLength = 50
        Me.txtBaseMedida.Name = "txtBaseMedida"
        Me.txtBaseMedida.Size = New System.Drawing.Size(63, 21)
        Me.txtBaseMedida.TabIndex = 251
        Me.txtBaseMedida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbMedida
        '
        Me.cbMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMedida.FormattingEnabled = True
        Me.cbMedida.Items.AddRange(New Object() {"m", "m2", "Kg", "Ud"})
        Me.cbMedida.Location = New System.Drawing.Point(145, 5)
        Me.cbMedida.Name = "cbMedida"
        Me.cbMedida.Size = New System.Drawing.Size(49, 21)
        Me.cbMedida.TabIndex = 249
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(11, 7)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(59, 15)
        Me.Label37.TabIndex = 250
        Me.Label37.Text = "Medida :"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbMateriasPrimasTallaColor
        '
        Me.rbMateriasPrimasTallaColor.AutoSize = True
        Me.rbMateriasPrimasTallaColor.Enabled = False
        Me.rbMateriasPrimasTallaColor.Location = New System.Drawing.Point(19, 43)
        Me.rbMateriasPrimasTallaColor.Name = "rbMateriasPrimasTallaColor"
        Me.rbMateriasPrimasTallaColor.Size = New System.Drawing.Size(312, 17)
        Me.rbMateriasPrimasTallaColor.TabIndex = 248
        Me.rbMateriasPrimasTallaColor.Text = "Composición de Materias Primas por Combinación Talla-Color"
        Me.rbMateriasPrimasTallaColor.UseVisualStyleBackColor = True
        '
        'rbMateriasPrimasUnicas
        '
        Me.rbMateriasPrimasUnicas.AutoSize = True
        Me.rbMateriasPrimasUnicas.Checked = True
        Me.rbMateriasPrimasUnicas.Enabled = False
        Me.rbMateriasPrimasUnicas.Location = New System.Drawing.Point(19, 20)
        Me.rbMateriasPrimasUnicas.Name = "rbMateriasPrimasUnicas"
        Me.rbMateriasPrimasUnicas.Size = New System.Drawing.Size(269, 17)
        Me.rbMateriasPrimasUnicas.TabIndex = 247
        Me.rbMateriasPrimasUnicas.TabStop = True
        Me.rbMateriasPrimasUnicas.Text = "Artículo con Composición de Materias Primas Única"
        Me.rbMateriasPrimasUnicas.UseVisualStyleBackColor = True
        '
        'tpMedidas
        '
        Me.tpMedidas.Controls.Add(Me.Panel13)
        Me.tpMedidas.Controls.Add(Me.gbDatosGeneralesMedidas)
        Me.tpMedidas.Location = New System.Drawing.Point(4, 22)
        Me.tpMedidas.Name = "tpMedidas"
        Me.tpMedidas.Size = New System.Drawing.Size(996, 516)
        Me.tpMedidas.TabIndex = 7
        Me.tpMedidas.Text = "Medidas y Cubicajes"
        Me.tpMedidas.UseVisualStyleBackColor = True
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.gbMedidasUnicas)
        Me.Panel13.Controls.Add(Me.gbMedidasCombinaciones)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(0, 70)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(1000, 450)
        Me.Panel13.TabIndex = 1
        '
        'gbMedidasUnicas
        '
        Me.gbMedidasUnicas.Controls.Add(Me.GroupBox11)
        Me.gbMedidasUnicas.Controls.Add(Me.gbMedidasDefectoMedidas)
        Me.gbMedidasUnicas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbMedidasUnicas.Location = New System.Drawing.Point(0, 0)
        Me.gbMedidasUnicas.Name = "gbMedidasUnicas"
        Me.gbMedidasUnicas.Size = New System.Drawing.Size(1000, 450)
        Me.gbMedidasUnicas.TabIndex = 0
        Me.gbMedidasUnicas.TabStop = False
        Me.gbMedidasUnicas.Text = "Medidas y Cubicajes del Artículo"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.dgMedidas)
        Me.GroupBox11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox11.Location = New System.Drawing.Point(3, 17)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(994, 379)
        Me.GroupBox11.TabIndex = 0
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Medidas del Artículo"
        '
        'dgMedidas
        '
        Me.dgMedidas.BackgroundColor = System.Drawing.Color.White
        Me.dgMedidas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMedidas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNMedida, Me.cCantidadUnidadMedida, Me.cUnidadesLector, Me.cAltoCubicaje, Me.cAnchoCubicaje, Me.cProfundoCUbicaje, Me.cPeso})
        Me.dgMedidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMedidas.Location = New System.Drawing.Point(3, 17)
        Me.dgMedidas.Name = "dgMedidas"
        Me.dgMedidas.Size = New System.Drawing.Size(988, 359)
        Me.dgMedidas.TabIndex = 1
        '
        'cNMedida
        '
        Me.cNMedida.HeaderText = "Código"
        Me.cNMedida.Name = "cNMedida"
        Me.cNMedida.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cNMedida.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cNMedida.Width = 80
        '
        'cCantidadUnidadMedida
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle39.NullValue = "1"
        Me.cCantidadUnidadMedida.DefaultCellStyle = DataGridViewCellStyle39
        Me.cCantidadUnidadMedida.HeaderText = "Cant. por Unidad de Medida Base"
        Me.cCantidadUnidadMedida.Name = "cCantidadUnidadMedida"
        Me.cCantidadUnidadMedida.Width = 95
        '
        'cUnidadesLector
        '
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle40.NullValue = "1"
        Me.cUnidadesLector.DefaultCellStyle = DataGridViewCellStyle40
        Me.cUnidadesLector.HeaderText = "Unidades Lector C.Barras"
        Me.cUnidadesLector.Name = "cUnidadesLector"
        Me.cUnidadesLector.Width = 95
        '
        'cAltoCubicaje
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cAltoCubicaje.DefaultCellStyle = DataGridViewCellStyle41
        Me.cAltoCubicaje.HeaderText = "Alto (M)"
        Me.cAltoCubicaje.Name = "cAltoCubicaje"
        Me.cAltoCubicaje.Width = 80
        '
        'cAnchoCubicaje
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cAnchoCubicaje.DefaultCellStyle = DataGridViewCellStyle42
        Me.cAnchoCubicaje.HeaderText = "Ancho (M)"
        Me.cAnchoCubicaje.Name = "cAnchoCubicaje"
        Me.cAnchoCubicaje.Width = 80
        '
        'cProfundoCUbicaje
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cProfundoCUbicaje.DefaultCellStyle = DataGridViewCellStyle43
        Me.cProfundoCUbicaje.HeaderText = "Profundo (M)"
        Me.cProfundoCUbicaje.Name = "cProfundoCUbicaje"
        Me.cProfundoCUbicaje.Width = 80
        '
        'cPeso
        '
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPeso.DefaultCellStyle = DataGridViewCellStyle44
        Me.cPeso.HeaderText = "Peso (Kg)"
        Me.cPeso.Name = "cPeso"
        Me.cPeso.Width = 80
        '
        'gbMedidasDefectoMedidas
        '
        Me.gbMedidasDefectoMedidas.Controls.Add(Me.pMedidaDefectoProduccion)
        Me.gbMedidasDefectoMedidas.Controls.Add(Me.cbMedidaArticulo)
        Me.gbMedidasDefectoMedidas.Controls.Add(Me.Label7)
        Me.gbMedidasDefectoMedidas.Controls.Add(Me.cbMedidaVentas)
        Me.gbMedidasDefectoMedidas.Controls.Add(Me.Label6)
        Me.gbMedidasDefectoMedidas.Controls.Add(Me.cbMedidaCompras)
        Me.gbMedidasDefectoMedidas.Controls.Add(Me.Label4)
        Me.gbMedidasDefectoMedidas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gbMedidasDefectoMedidas.Location = New System.Drawing.Point(3, 396)
        Me.gbMedidasDefectoMedidas.Name = "gbMedidasDefectoMedidas"
        Me.gbMedidasDefectoMedidas.Size = New System.Drawing.Size(994, 51)
        Me.gbMedidasDefectoMedidas.TabIndex = 0
        Me.gbMedidasDefectoMedidas.TabStop = False
        Me.gbMedidasDefectoMedidas.Text = "Medidas por Defecto"
        '
        'pMedidaDefectoProduccion
        '
        Me.pMedidaDefectoProduccion.Controls.Add(Me.cbMedidaProduccion)
        Me.pMedidaDefectoProduccion.Controls.Add(Me.lbMedidaProduccion)
        Me.pMedidaDefectoProduccion.Location = New System.Drawing.Point(644, 19)
        Me.pMedidaDefectoProduccion.Name = "pMedidaDefectoProduccion"
        Me.pMedidaDefectoProduccion.Size = New System.Drawing.Size(236, 22)
        Me.pMedidaDefectoProduccion.TabIndex = 255
        Me.pMedidaDefectoProduccion.Visible = False
        '
        'cbMedidaProduccion
        '
        Me.cbMedidaProduccion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMedidaProduccion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMedidaProduccion.Location = New System.Drawing.Point(83, 1)
        Me.cbMedidaProduccion.Name = "cbMedidaProduccion"
        Me.cbMedidaProduccion.Size = New System.Drawing.Size(144, 21)
        Me.cbMedidaProduccion.TabIndex = 253
        Me.cbMedidaProduccion.Visible = False
        '
        'lbMedidaProduccion
        '
        Me.lbMedidaProduccion.AutoSize = True
        Me.lbMedidaProduccion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMedidaProduccion.Location = New System.Drawing.Point(3, 4)
        Me.lbMedidaProduccion.Name = "lbMedidaProduccion"
        Me.lbMedidaProduccion.Size = New System.Drawing.Size(74, 13)
        Me.lbMedidaProduccion.TabIndex = 254
        Me.lbMedidaProduccion.Text = "Producción:"
        Me.lbMedidaProduccion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbMedidaProduccion.Visible = False
        '
        'cbMedidaArticulo
        '
        Me.cbMedidaArticulo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMedidaArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMedidaArticulo.Location = New System.Drawing.Point(72, 20)
        Me.cbMedidaArticulo.Name = "cbMedidaArticulo"
        Me.cbMedidaArticulo.Size = New System.Drawing.Size(144, 21)
        Me.cbMedidaArticulo.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(11, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 13)
        Me.Label7.TabIndex = 252
        Me.Label7.Text = "Artículo:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbMedidaVentas
        '
        Me.cbMedidaVentas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMedidaVentas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMedidaVentas.Location = New System.Drawing.Point(494, 20)
        Me.cbMedidaVentas.Name = "cbMedidaVentas"
        Me.cbMedidaVentas.Size = New System.Drawing.Size(144, 21)
        Me.cbMedidaVentas.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(438, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 13)
        Me.Label6.TabIndex = 250
        Me.Label6.Text = "Ventas:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbMedidaCompras
        '
        Me.cbMedidaCompras.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMedidaCompras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMedidaCompras.Location = New System.Drawing.Point(288, 20)
        Me.cbMedidaCompras.Name = "cbMedidaCompras"
        Me.cbMedidaCompras.Size = New System.Drawing.Size(144, 21)
        Me.cbMedidaCompras.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(222, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.TabIndex = 248
        Me.Label4.Text = "Compras:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbMedidasCombinaciones
        '
        Me.gbMedidasCombinaciones.Controls.Add(Me.dgCombinacionesMedidas)
        Me.gbMedidasCombinaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbMedidasCombinaciones.Location = New System.Drawing.Point(0, 0)
        Me.gbMedidasCombinaciones.Name = "gbMedidasCombinaciones"
        Me.gbMedidasCombinaciones.Size = New System.Drawing.Size(1000, 450)
        Me.gbMedidasCombinaciones.TabIndex = 10
        Me.gbMedidasCombinaciones.TabStop = False
        Me.gbMedidasCombinaciones.Text = "Combinaciones Disponibles"
        Me.gbMedidasCombinaciones.Visible = False
        '
        'dgCombinacionesMedidas
        '
        Me.dgCombinacionesMedidas.AllowUserToAddRows = False
        Me.dgCombinacionesMedidas.AllowUserToDeleteRows = False
        Me.dgCombinacionesMedidas.AllowUserToResizeColumns = False
        Me.dgCombinacionesMedidas.AllowUserToResizeRows = False
        Me.dgCombinacionesMedidas.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgCombinacionesMedidas.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgCombinacionesMedidas.ColumnHeadersHeight = 21
        Me.dgCombinacionesMedidas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgCombinacionesMedidas.ContextMenuStrip = Me.MenuCombinacionMedidas
        DataGridViewCellStyle64.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle64.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle64.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle64.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle64.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle64.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle64.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgCombinacionesMedidas.DefaultCellStyle = DataGridViewCellStyle64
        Me.dgCombinacionesMedidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgCombinacionesMedidas.Location = New System.Drawing.Point(3, 17)
        Me.dgCombinacionesMedidas.Name = "dgCombinacionesMedidas"
        Me.dgCombinacionesMedidas.ReadOnly = True
        Me.dgCombinacionesMedidas.RowHeadersVisible = False
        Me.dgCombinacionesMedidas.RowHeadersWidth = 43
        Me.dgCombinacionesMedidas.Size = New System.Drawing.Size(994, 430)
        Me.dgCombinacionesMedidas.TabIndex = 6
        '
        'MenuCombinacionMedidas
        '
        Me.MenuCombinacionMedidas.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuModificarMedidasCombinacion, Me.ToolStripSeparator5, Me.mnuCopiarMedidasCombinacion, Me.mnuPegarMedidasCombinacion})
        Me.MenuCombinacionMedidas.Name = "MenuCombinacionStock"
        Me.MenuCombinacionMedidas.Size = New System.Drawing.Size(343, 76)
        '
        'mnuModificarMedidasCombinacion
        '
        Me.mnuModificarMedidasCombinacion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuModificarMedidasCombinacion.Image = CType(resources.GetObject("mnuModificarMedidasCombinacion.Image"), System.Drawing.Image)
        Me.mnuModificarMedidasCombinacion.Name = "mnuModificarMedidasCombinacion"
        Me.mnuModificarMedidasCombinacion.Size = New System.Drawing.Size(342, 22)
        Me.mnuModificarMedidasCombinacion.Text = "Modificar Medidas y Cubicaje de la Combinación"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(339, 6)
        '
        'mnuCopiarMedidasCombinacion
        '
        Me.mnuCopiarMedidasCombinacion.Image = CType(resources.GetObject("mnuCopiarMedidasCombinacion.Image"), System.Drawing.Image)
        Me.mnuCopiarMedidasCombinacion.Name = "mnuCopiarMedidasCombinacion"
        Me.mnuCopiarMedidasCombinacion.Size = New System.Drawing.Size(342, 22)
        Me.mnuCopiarMedidasCombinacion.Text = "Copiar Medidas de Combinación"
        '
        'mnuPegarMedidasCombinacion
        '
        Me.mnuPegarMedidasCombinacion.Enabled = False
        Me.mnuPegarMedidasCombinacion.Image = CType(resources.GetObject("mnuPegarMedidasCombinacion.Image"), System.Drawing.Image)
        Me.mnuPegarMedidasCombinacion.Name = "mnuPegarMedidasCombinacion"
        Me.mnuPegarMedidasCombinacion.Size = New System.Drawing.Size(342, 22)
        Me.mnuPegarMedidasCombinacion.Text = "Pegar Medidas de Combinación"
        '
        'gbDatosGeneralesMedidas
        '
        Me.gbDatosGeneralesMedidas.Controls.Add(Me.rbMedidasTallaColor)
        Me.gbDatosGeneralesMedidas.Controls.Add(Me.rbMedidasUnicas)
        Me.gbDatosGeneralesMedidas.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbDatosGeneralesMedidas.Location = New System.Drawing.Point(0, 0)
        Me.gbDatosGeneralesMedidas.Name = "gbDatosGeneralesMedidas"
        Me.gbDatosGeneralesMedidas.Size = New System.Drawing.Size(1000, 70)
        Me.gbDatosGeneralesMedidas.TabIndex = 0
        Me.gbDatosGeneralesMedidas.TabStop = False
        Me.gbDatosGeneralesMedidas.Text = "Datos Generales de Medidas y Cubicajes"
        '
        'rbMedidasTallaColor
        '
        Me.rbMedidasTallaColor.AutoSize = True
        Me.rbMedidasTallaColor.Enabled = False
        Me.rbMedidasTallaColor.Location = New System.Drawing.Point(19, 43)
        Me.rbMedidasTallaColor.Name = "rbMedidasTallaColor"
        Me.rbMedidasTallaColor.Size = New System.Drawing.Size(319, 17)
        Me.rbMedidasTallaColor.TabIndex = 1
        Me.rbMedidasTallaColor.Text = "Artículo Con Medidas y Cubicajes por Combinación Talla-Color"
        Me.rbMedidasTallaColor.UseVisualStyleBackColor = True
        '
        'rbMedidasUnicas
        '
        Me.rbMedidasUnicas.AutoSize = True
        Me.rbMedidasUnicas.Checked = True
        Me.rbMedidasUnicas.Enabled = False
        Me.rbMedidasUnicas.Location = New System.Drawing.Point(19, 20)
        Me.rbMedidasUnicas.Name = "rbMedidasUnicas"
        Me.rbMedidasUnicas.Size = New System.Drawing.Size(220, 17)
        Me.rbMedidasUnicas.TabIndex = 0
        Me.rbMedidasUnicas.TabStop = True
        Me.rbMedidasUnicas.Text = "Artículo Con Medidas y Cubicajes Únicos"
        Me.rbMedidasUnicas.UseVisualStyleBackColor = True
        '
        'tpEtiquetado
        '
        Me.tpEtiquetado.Controls.Add(Me.GroupBox14)
        Me.tpEtiquetado.Location = New System.Drawing.Point(4, 22)
        Me.tpEtiquetado.Name = "tpEtiquetado"
        Me.tpEtiquetado.Size = New System.Drawing.Size(996, 516)
        Me.tpEtiquetado.TabIndex = 13
        Me.tpEtiquetado.Text = "Etiquetado"
        Me.tpEtiquetado.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.dgUnidades)
        Me.GroupBox14.Controls.Add(Me.Panel37)
        Me.GroupBox14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox14.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(1000, 520)
        Me.GroupBox14.TabIndex = 0
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Etiquetado Artículo"
        '
        'dgUnidades
        '
        Me.dgUnidades.AllowUserToOrderColumns = True
        Me.dgUnidades.BackgroundColor = System.Drawing.Color.White
        Me.dgUnidades.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgUnidades.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cClienteEtiqueta, Me.cDiseñoEtiquetaUnidad, Me.cNCopiasUnidad})
        Me.dgUnidades.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgUnidades.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgUnidades.Location = New System.Drawing.Point(3, 17)
        Me.dgUnidades.Name = "dgUnidades"
        Me.dgUnidades.RowHeadersWidth = 43
        Me.dgUnidades.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgUnidades.Size = New System.Drawing.Size(955, 500)
        Me.dgUnidades.TabIndex = 233
        '
        'cClienteEtiqueta
        '
        Me.cClienteEtiqueta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle8.NullValue = "<TODOS>"
        Me.cClienteEtiqueta.DefaultCellStyle = DataGridViewCellStyle8
        Me.cClienteEtiqueta.HeaderText = "Cliente"
        Me.cClienteEtiqueta.Name = "cClienteEtiqueta"
        Me.cClienteEtiqueta.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cClienteEtiqueta.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'cDiseñoEtiquetaUnidad
        '
        Me.cDiseñoEtiquetaUnidad.DataPropertyName = "Nombre"
        Me.cDiseñoEtiquetaUnidad.HeaderText = "Diseño Etiqueta"
        Me.cDiseñoEtiquetaUnidad.Name = "cDiseñoEtiquetaUnidad"
        Me.cDiseñoEtiquetaUnidad.Width = 215
        '
        'cNCopiasUnidad
        '
        Me.cNCopiasUnidad.DataPropertyName = "NCopias"
        DataGridViewCellStyle65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cNCopiasUnidad.DefaultCellStyle = DataGridViewCellStyle65
        Me.cNCopiasUnidad.HeaderText = "Nº Copias"
        Me.cNCopiasUnidad.Name = "cNCopiasUnidad"
        Me.cNCopiasUnidad.Width = 87
        '
        'Panel37
        '
        Me.Panel37.Controls.Add(Me.btnEliminarEtiqueta)
        Me.Panel37.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel37.Location = New System.Drawing.Point(958, 17)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(39, 500)
        Me.Panel37.TabIndex = 234
        '
        'tpImagenes
        '
        Me.tpImagenes.Controls.Add(Me.Panel22)
        Me.tpImagenes.Location = New System.Drawing.Point(4, 22)
        Me.tpImagenes.Name = "tpImagenes"
        Me.tpImagenes.Padding = New System.Windows.Forms.Padding(3)
        Me.tpImagenes.Size = New System.Drawing.Size(996, 516)
        Me.tpImagenes.TabIndex = 9
        Me.tpImagenes.Text = "Imágenes"
        Me.tpImagenes.UseVisualStyleBackColor = True
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.listaImagenes)
        Me.Panel22.Controls.Add(Me.Panel26)
        Me.Panel22.Controls.Add(Me.Panel25)
        Me.Panel22.Controls.Add(Me.Panel24)
        Me.Panel22.Controls.Add(Me.Panel23)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel22.Location = New System.Drawing.Point(3, 3)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(994, 514)
        Me.Panel22.TabIndex = 1
        '
        'listaImagenes
        '
        Me.listaImagenes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader5, Me.ColumnHeader41, Me.ColumnHeader3})
        Me.listaImagenes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.listaImagenes.LargeImageList = Me.imgSecciones
        Me.listaImagenes.Location = New System.Drawing.Point(48, 46)
        Me.listaImagenes.Name = "listaImagenes"
        Me.listaImagenes.Size = New System.Drawing.Size(907, 442)
        Me.listaImagenes.TabIndex = 11
        Me.listaImagenes.TileSize = New System.Drawing.Size(428, 108)
        Me.listaImagenes.UseCompatibleStateImageBehavior = False
        Me.listaImagenes.View = System.Windows.Forms.View.Tile
    End Sub
End Class
