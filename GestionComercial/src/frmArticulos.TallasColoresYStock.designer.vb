Partial Class frmArticulos
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArticulos))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(76, 13)
        Label32.TabIndex = 266
        Label32.Text = "Subfamilia :"
        Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckAsignarCodigosEANAuto
        '
        ckAsignarCodigosEANAuto.AutoSize = True
        ckAsignarCodigosEANAuto.Location = New System.Drawing.Point(125, 103)
        ckAsignarCodigosEANAuto.Name = "ckAsignarCodigosEANAuto"
        ckAsignarCodigosEANAuto.Size = New System.Drawing.Size(248, 17)
        ckAsignarCodigosEANAuto.TabIndex = 4
        ckAsignarCodigosEANAuto.Text = "Asignar Códigos Ean Automáticamente"
        ckAsignarCodigosEANAuto.UseVisualStyleBackColor = True
        '
        'PanelFechaBaja
        '
        PanelFechaBaja.Controls.Add(lbFechaBaja)
        PanelFechaBaja.Controls.Add(Label18)
        PanelFechaBaja.Location = New System.Drawing.Point(241, 139)
        PanelFechaBaja.Name = "PanelFechaBaja"
        PanelFechaBaja.Size = New System.Drawing.Size(217, 27)
        PanelFechaBaja.TabIndex = 7
        PanelFechaBaja.Visible = False
        '
        'lbFechaBaja
        '
        lbFechaBaja.BackColor = System.Drawing.SystemColors.Info
        lbFechaBaja.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lbFechaBaja.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbFechaBaja.Location = New System.Drawing.Point(94, 4)
        lbFechaBaja.Name = "lbFechaBaja"
        lbFechaBaja.Size = New System.Drawing.Size(102, 21)
        lbFechaBaja.TabIndex = 268
        lbFechaBaja.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Label18.AutoSize = True
        Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label18.Location = New System.Drawing.Point(9, 8)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(79, 13)
        Label18.TabIndex = 267
        Label18.Text = "Fecha Baja :"
        Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckAExtinguir
        '
        ckAExtinguir.AutoSize = True
        ckAExtinguir.Location = New System.Drawing.Point(125, 126)
        ckAExtinguir.Name = "ckAExtinguir"
        ckAExtinguir.Size = New System.Drawing.Size(88, 17)
        ckAExtinguir.TabIndex = 5
        ckAExtinguir.Text = "A Extinguir"
        ckAExtinguir.UseVisualStyleBackColor = True
        '
        'ckDescatalogado
        '
        ckDescatalogado.AutoSize = True
        ckDescatalogado.Location = New System.Drawing.Point(125, 149)
        ckDescatalogado.Name = "ckDescatalogado"
        ckDescatalogado.Size = New System.Drawing.Size(110, 17)
        ckDescatalogado.TabIndex = 6
        ckDescatalogado.Text = "Descatalogado"
        ckDescatalogado.UseVisualStyleBackColor = True
        '
        'lbRefMarca
        '
        lbRefMarca.BackColor = System.Drawing.SystemColors.Info
        lbRefMarca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lbRefMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbRefMarca.Location = New System.Drawing.Point(125, 247)
        lbRefMarca.Name = "lbRefMarca"
        lbRefMarca.Size = New System.Drawing.Size(102, 21)
        lbRefMarca.TabIndex = 254
        lbRefMarca.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbMarca
        '
        lbMarca.BackColor = System.Drawing.SystemColors.Info
        lbMarca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lbMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbMarca.Location = New System.Drawing.Point(233, 247)
        lbMarca.Name = "lbMarca"
        lbMarca.Size = New System.Drawing.Size(476, 21)
        lbMarca.TabIndex = 253
        lbMarca.Text = "<NINGUNA>"
        lbMarca.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarMarca
        '
        btnBuscarMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnBuscarMarca.Image = CType(resources.GetObject("btnBuscarMarca.Image"), System.Drawing.Image)
        btnBuscarMarca.Location = New System.Drawing.Point(716, 247)
        btnBuscarMarca.Name = "btnBuscarMarca"
        btnBuscarMarca.Size = New System.Drawing.Size(27, 21)
        btnBuscarMarca.TabIndex = 12
        btnBuscarMarca.TabStop = False
        '
        'GroupBox4
        '
        GroupBox4.Controls.Add(chCompuesto)
        GroupBox4.Controls.Add(chCompraVenta)
        GroupBox4.Controls.Add(chImportacion)
        GroupBox4.Enabled = False
        GroupBox4.Location = New System.Drawing.Point(595, 20)
        GroupBox4.Name = "GroupBox4"
        GroupBox4.Size = New System.Drawing.Size(178, 87)
        GroupBox4.TabIndex = 11
        GroupBox4.TabStop = False
        GroupBox4.Text = "Definición del Artículo"
        '
        'chCompuesto
        '
        chCompuesto.AutoSize = True
        chCompuesto.Location = New System.Drawing.Point(6, 20)
        chCompuesto.Name = "chCompuesto"
        chCompuesto.Size = New System.Drawing.Size(117, 17)
        chCompuesto.TabIndex = 224
        chCompuesto.Text = "Articulo Compuesto"
        chCompuesto.UseVisualStyleBackColor = True
        '
        'chCompraVenta
        '
        chCompraVenta.AutoSize = True
        chCompraVenta.Location = New System.Drawing.Point(6, 66)
        chCompraVenta.Name = "chCompraVenta"
        chCompraVenta.Size = New System.Drawing.Size(144, 17)
        chCompraVenta.TabIndex = 4
        chCompraVenta.Text = "Artículo de Compraventa"
        chCompraVenta.UseVisualStyleBackColor = True
        '
        'chImportacion
        '
        chImportacion.AutoSize = True
        chImportacion.Location = New System.Drawing.Point(6, 43)
        chImportacion.Name = "chImportacion"
        chImportacion.Size = New System.Drawing.Size(134, 17)
        chImportacion.TabIndex = 240
        chImportacion.Text = "Articulo de Importación"
        chImportacion.UseVisualStyleBackColor = True
        '
        'btnFamilias
        '
        btnFamilias.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnFamilias.Image = CType(resources.GetObject("btnFamilias.Image"), System.Drawing.Image)
        btnFamilias.Location = New System.Drawing.Point(746, 169)
        btnFamilias.Name = "btnFamilias"
        btnFamilias.Size = New System.Drawing.Size(27, 21)
        btnFamilias.TabIndex = 11
        btnFamilias.TabStop = False
        '
        'lbRefFamilia
        '
        lbRefFamilia.BackColor = System.Drawing.SystemColors.Info
        lbRefFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lbRefFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbRefFamilia.Location = New System.Drawing.Point(125, 169)
        lbRefFamilia.Name = "lbRefFamilia"
        lbRefFamilia.Size = New System.Drawing.Size(102, 21)
        lbRefFamilia.TabIndex = 238
        lbRefFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarFamila
        '
        btnBuscarFamila.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnBuscarFamila.Image = CType(resources.GetObject("btnBuscarFamila.Image"), System.Drawing.Image)
        btnBuscarFamila.Location = New System.Drawing.Point(716, 169)
        btnBuscarFamila.Name = "btnBuscarFamila"
        btnBuscarFamila.Size = New System.Drawing.Size(27, 21)
        btnBuscarFamila.TabIndex = 10
        btnBuscarFamila.TabStop = False
        '
        'lbFamilia
        '
        lbFamilia.BackColor = System.Drawing.SystemColors.Info
        lbFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lbFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbFamilia.Location = New System.Drawing.Point(233, 169)
        lbFamilia.Name = "lbFamilia"
        lbFamilia.Size = New System.Drawing.Size(476, 21)
        lbFamilia.TabIndex = 237
        lbFamilia.Text = "<NINGUNA>"
        lbFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Label15.AutoSize = True
        Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label15.Location = New System.Drawing.Point(63, 172)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(56, 13)
        Label15.TabIndex = 235
        Label15.Text = "Familia :"
        Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtReferencia2
        '
        txtReferencia2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtReferencia2.Location = New System.Drawing.Point(414, 22)
        txtReferencia2.MaxLength = 50
        txtReferencia2.Name = "txtReferencia2"
        txtReferencia2.Size = New System.Drawing.Size(162, 21)
        txtReferencia2.TabIndex = 1
        txtReferencia2.Visible = False
        '
        'Label12
        '
        Label12.AutoSize = True
        Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.Location = New System.Drawing.Point(320, 25)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(88, 13)
        Label12.TabIndex = 234
        Label12.Text = "Referencia 2 :"
        Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label12.Visible = False
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label9.Location = New System.Drawing.Point(69, 251)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(50, 13)
        Label9.TabIndex = 228
        Label9.Text = "Marca :"
        Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNombreIng
        '
        txtNombreIng.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtNombreIng.Location = New System.Drawing.Point(125, 76)
        txtNombreIng.MaxLength = 200
        txtNombreIng.Name = "txtNombreIng"
        txtNombreIng.Size = New System.Drawing.Size(451, 21)
        txtNombreIng.TabIndex = 3
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.Location = New System.Drawing.Point(19, 78)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(100, 13)
        Label3.TabIndex = 221
        Label3.Text = "Nombre Inglés :"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNombre
        '
        txtNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtNombre.Location = New System.Drawing.Point(125, 49)
        txtNombre.MaxLength = 200
        txtNombre.Name = "txtNombre"
        txtNombre.Size = New System.Drawing.Size(451, 21)
        txtNombre.TabIndex = 2
        '
        'txtObservaciones
        '
        txtObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtObservaciones.Location = New System.Drawing.Point(125, 400)
        txtObservaciones.Multiline = True
        txtObservaciones.Name = "txtObservaciones"
        txtObservaciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        txtObservaciones.Size = New System.Drawing.Size(648, 73)
        txtObservaciones.TabIndex = 10
        '
        'Label34
        '
        Label34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label34.Location = New System.Drawing.Point(13, 402)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(107, 15)
        Label34.TabIndex = 194
        Label34.Text = "Observaciones :"
        Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.Location = New System.Drawing.Point(58, 51)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(61, 13)
        Label2.TabIndex = 156
        Label2.Text = "Nombre :"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtReferencia
        '
        txtReferencia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtReferencia.Location = New System.Drawing.Point(125, 22)
        txtReferencia.MaxLength = 50
        txtReferencia.Name = "txtReferencia"
        txtReferencia.Size = New System.Drawing.Size(168, 21)
        txtReferencia.TabIndex = 0
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.Location = New System.Drawing.Point(42, 25)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(77, 13)
        Label1.TabIndex = 154
        Label1.Text = "Referencia :"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Panel2.Controls.Add(lbFechaCreacion)
        Panel2.Controls.Add(Label26)
        Panel2.Controls.Add(txtCodigo)
        Panel2.Controls.Add(Label14)
        Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Panel2.Location = New System.Drawing.Point(3, 3)
        Panel2.Name = "Panel2"
        Panel2.Size = New System.Drawing.Size(986, 48)
        Panel2.TabIndex = 0
        '
        'lbFechaCreacion
        '
        lbFechaCreacion.BackColor = System.Drawing.SystemColors.Info
        lbFechaCreacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lbFechaCreacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbFechaCreacion.Location = New System.Drawing.Point(368, 14)
        lbFechaCreacion.Name = "lbFechaCreacion"
        lbFechaCreacion.Size = New System.Drawing.Size(102, 21)
        lbFechaCreacion.TabIndex = 265
        lbFechaCreacion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Label26.AutoSize = True
        Label26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label26.Location = New System.Drawing.Point(244, 18)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(118, 13)
        Label26.TabIndex = 264
        Label26.Text = "Fecha de Creación:"
        Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCodigo
        '
        txtCodigo.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        txtCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCodigo.Location = New System.Drawing.Point(77, 15)
        txtCodigo.MaxLength = 9
        txtCodigo.Name = "txtCodigo"
        txtCodigo.ReadOnly = True
        txtCodigo.Size = New System.Drawing.Size(94, 21)
        txtCodigo.TabIndex = 1
        '
        'Label14
        '
        Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.Location = New System.Drawing.Point(17, 17)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(55, 15)
        Label14.TabIndex = 2
        Label14.Text = "Código:"
        Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tpTallasColores
        '
        tpTallasColores.Controls.Add(GroupBox2)
        tpTallasColores.Location = New System.Drawing.Point(4, 22)
        tpTallasColores.Name = "tpTallasColores"
        tpTallasColores.Size = New System.Drawing.Size(996, 516)
        tpTallasColores.TabIndex = 8
        tpTallasColores.Text = "Tallas y Colores"
        tpTallasColores.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        GroupBox2.Controls.Add(TableLayoutPanel3)
        GroupBox2.Controls.Add(GroupBox3)
        GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        GroupBox2.Location = New System.Drawing.Point(0, 0)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Padding = New System.Windows.Forms.Padding(5)
        GroupBox2.Size = New System.Drawing.Size(1000, 520)
        GroupBox2.TabIndex = 13
        GroupBox2.TabStop = False
        GroupBox2.Text = "Tallas y Colores del Artículo"
        '
        'TableLayoutPanel3
        '
        TableLayoutPanel3.ColumnCount = 2
        TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        TableLayoutPanel3.Controls.Add(gbColores, 1, 0)
        TableLayoutPanel3.Controls.Add(gbTallas, 0, 0)
        TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanel3.Location = New System.Drawing.Point(5, 96)
        TableLayoutPanel3.Name = "TableLayoutPanel3"
        TableLayoutPanel3.RowCount = 1
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        TableLayoutPanel3.Size = New System.Drawing.Size(990, 419)
        TableLayoutPanel3.TabIndex = 250
        '
        'gbColores
        '
        gbColores.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        gbColores.Controls.Add(dgColores)
        gbColores.Controls.Add(Panel20)
        gbColores.Enabled = False
        gbColores.Location = New System.Drawing.Point(498, 3)
        gbColores.Name = "gbColores"
        gbColores.Size = New System.Drawing.Size(489, 413)
        gbColores.TabIndex = 250
        gbColores.TabStop = False
        gbColores.Text = "Colores"
        '
        'dgColores
        '
        dgColores.AllowUserToResizeColumns = False
        dgColores.AllowUserToResizeRows = False
        dgColores.BackgroundColor = System.Drawing.Color.White
        dgColores.ColumnHeadersHeight = 21
        dgColores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        dgColores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {cColorColores, cColorInglesColores})
        dgColores.Dock = System.Windows.Forms.DockStyle.Fill
        dgColores.Location = New System.Drawing.Point(3, 17)
        dgColores.Name = "dgColores"
        dgColores.RowHeadersWidth = 43
        dgColores.Size = New System.Drawing.Size(446, 393)
        dgColores.TabIndex = 8
        '
        'cColorColores
        '
        cColorColores.HeaderText = "Color"
        cColorColores.Name = "cColorColores"
        cColorColores.Width = 150
        '
        'cColorInglesColores
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cColorInglesColores.DefaultCellStyle = DataGridViewCellStyle1
        cColorInglesColores.HeaderText = "Color Inglés"
        cColorInglesColores.Name = "cColorInglesColores"
        cColorInglesColores.ReadOnly = True
        cColorInglesColores.Width = 150
        '
        'Panel20
        '
        Panel20.Controls.Add(btnAñadirColores)
        Panel20.Controls.Add(btnEliminarColores)
        Panel20.Dock = System.Windows.Forms.DockStyle.Right
        Panel20.Location = New System.Drawing.Point(449, 17)
        Panel20.Name = "Panel20"
        Panel20.Size = New System.Drawing.Size(37, 393)
        Panel20.TabIndex = 0
        '
        'gbTallas
        '
        gbTallas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        gbTallas.Controls.Add(dgTallas)
        gbTallas.Controls.Add(Panel19)
        gbTallas.Enabled = False
        gbTallas.Location = New System.Drawing.Point(3, 3)
        gbTallas.Name = "gbTallas"
        gbTallas.Size = New System.Drawing.Size(489, 413)
        gbTallas.TabIndex = 249
        gbTallas.TabStop = False
        gbTallas.Text = "Tallas"
        '
        'dgTallas
        '
        dgTallas.AllowUserToResizeColumns = False
        dgTallas.AllowUserToResizeRows = False
        dgTallas.BackgroundColor = System.Drawing.Color.White
        dgTallas.ColumnHeadersHeight = 21
        dgTallas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        dgTallas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {cTallaTallas, cTallaInglesTallas})
        dgTallas.Dock = System.Windows.Forms.DockStyle.Fill
        dgTallas.Location = New System.Drawing.Point(3, 17)
        dgTallas.Name = "dgTallas"
        dgTallas.RowHeadersWidth = 43
        dgTallas.Size = New System.Drawing.Size(446, 393)
        dgTallas.TabIndex = 8
        '
        'cTallaTallas
        '
        cTallaTallas.HeaderText = "Talla"
        cTallaTallas.Name = "cTallaTallas"
        cTallaTallas.Width = 150
        '
        'cTallaInglesTallas
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cTallaInglesTallas.DefaultCellStyle = DataGridViewCellStyle2
        cTallaInglesTallas.HeaderText = "Talla Inglés"
        cTallaInglesTallas.Name = "cTallaInglesTallas"
        cTallaInglesTallas.ReadOnly = True
        cTallaInglesTallas.Width = 150
        '
        'Panel19
        '
        Panel19.Controls.Add(btnAñadirTallas)
        Panel19.Controls.Add(btnEliminarTallas)
        Panel19.Dock = System.Windows.Forms.DockStyle.Right
        Panel19.Location = New System.Drawing.Point(449, 17)
        Panel19.Name = "Panel19"
        Panel19.Size = New System.Drawing.Size(37, 393)
        Panel19.TabIndex = 0
        '
        'GroupBox3
        '
        GroupBox3.Controls.Add(PanelModuloTallasColores)
        GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        GroupBox3.Location = New System.Drawing.Point(5, 19)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.Size = New System.Drawing.Size(990, 77)
        GroupBox3.TabIndex = 248
        GroupBox3.TabStop = False
        GroupBox3.Text = "Grupos de Tallas y Colores"
        '
        'PanelModuloTallasColores
        '
        PanelModuloTallasColores.Controls.Add(PanelTallasColores)
        PanelModuloTallasColores.Controls.Add(ckTallaColor)
        PanelModuloTallasColores.Location = New System.Drawing.Point(6, 20)
        PanelModuloTallasColores.Name = "PanelModuloTallasColores"
        PanelModuloTallasColores.Size = New System.Drawing.Size(759, 54)
        PanelModuloTallasColores.TabIndex = 247
        '
        'PanelTallasColores
        '
        PanelTallasColores.Controls.Add(chTallas)
        PanelTallasColores.Controls.Add(lbGrupoTallas)
        PanelTallasColores.Controls.Add(lbGrupoColores)
        PanelTallasColores.Controls.Add(chColores)
        PanelTallasColores.Location = New System.Drawing.Point(197, 0)
        PanelTallasColores.Name = "PanelTallasColores"
        PanelTallasColores.Size = New System.Drawing.Size(477, 53)
        PanelTallasColores.TabIndex = 249
        PanelTallasColores.Visible = False
        '
        'chTallas
        '
        chTallas.AutoSize = True
        chTallas.Enabled = False
        chTallas.Location = New System.Drawing.Point(4, 4)
        chTallas.Name = "chTallas"
        chTallas.Size = New System.Drawing.Size(54, 17)
        chTallas.TabIndex = 8
        chTallas.Text = "Tallas"
        chTallas.UseVisualStyleBackColor = True
        '
        'lbGrupoTallas
        '
        lbGrupoTallas.BackColor = System.Drawing.SystemColors.Info
        lbGrupoTallas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lbGrupoTallas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbGrupoTallas.Location = New System.Drawing.Point(81, 1)
        lbGrupoTallas.Name = "lbGrupoTallas"
        lbGrupoTallas.Size = New System.Drawing.Size(372, 21)
        lbGrupoTallas.TabIndex = 214
        lbGrupoTallas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lbGrupoTallas.Visible = False
        '
        'lbGrupoColores
        '
        lbGrupoColores.BackColor = System.Drawing.SystemColors.Info
        lbGrupoColores.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lbGrupoColores.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbGrupoColores.Location = New System.Drawing.Point(81, 28)
        lbGrupoColores.Name = "lbGrupoColores"
        lbGrupoColores.Size = New System.Drawing.Size(372, 21)
        lbGrupoColores.TabIndex = 215
        lbGrupoColores.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lbGrupoColores.Visible = False
        '
        'chColores
        '
        chColores.AutoSize = True
        chColores.Enabled = False
        chColores.Location = New System.Drawing.Point(4, 31)
        chColores.Name = "chColores"
        chColores.Size = New System.Drawing.Size(61, 17)
        chColores.TabIndex = 9
        chColores.Text = "Colores"
        chColores.UseVisualStyleBackColor = True
        '
        'ckTallaColor
        '
        ckTallaColor.AutoSize = True
        ckTallaColor.Location = New System.Drawing.Point(4, 4)
        ckTallaColor.Name = "ckTallaColor"
        ckTallaColor.Size = New System.Drawing.Size(145, 17)
        ckTallaColor.TabIndex = 248
        ckTallaColor.Text = "Artículo con Talla y Color"
        ckTallaColor.UseVisualStyleBackColor = True
        '
        'tpStock
        '
        tpStock.Controls.Add(Panel1)
        tpStock.Location = New System.Drawing.Point(4, 22)
        tpStock.Name = "tpStock"
        tpStock.Size = New System.Drawing.Size(996, 516)
        tpStock.TabIndex = 1
        tpStock.Text = "Stock y Codificación"
        tpStock.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Panel1.Controls.Add(gbStockUnico)
        Panel1.Controls.Add(gbStockTallasColores)
        Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Panel1.Location = New System.Drawing.Point(0, 0)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(1000, 520)
        Panel1.TabIndex = 1
        '
        'gbStockUnico
        '
        gbStockUnico.Controls.Add(TableLayoutPanel2)
        gbStockUnico.Controls.Add(Panel15)
        gbStockUnico.Dock = System.Windows.Forms.DockStyle.Fill
        gbStockUnico.Location = New System.Drawing.Point(0, 0)
        gbStockUnico.Name = "gbStockUnico"
        gbStockUnico.Size = New System.Drawing.Size(1000, 520)
        gbStockUnico.TabIndex = 1
        gbStockUnico.TabStop = False
        gbStockUnico.Text = "Datos de Stock y Codificación"
        '
        'TableLayoutPanel2
        '
        TableLayoutPanel2.ColumnCount = 1
        TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        TableLayoutPanel2.Controls.Add(gbReferencias, 0, 0)
        TableLayoutPanel2.Controls.Add(GroupBox9, 0, 1)
        TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanel2.Location = New System.Drawing.Point(407, 17)
        TableLayoutPanel2.Name = "TableLayoutPanel2"
        TableLayoutPanel2.RowCount = 2
        TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        TableLayoutPanel2.Size = New System.Drawing.Size(590, 500)
        TableLayoutPanel2.TabIndex = 1
        '
        'gbReferencias
        '
        gbReferencias.Controls.Add(dgReferenciasClientes)
        gbReferencias.Dock = System.Windows.Forms.DockStyle.Fill
        gbReferencias.Location = New System.Drawing.Point(3, 3)
        gbReferencias.Name = "gbReferencias"
        gbReferencias.Size = New System.Drawing.Size(584, 244)
        gbReferencias.TabIndex = 0
        gbReferencias.TabStop = False
        gbReferencias.Text = "Referencias y Cod. Barras de Clientes del Artículo"
        '
        'dgReferenciasClientes
        '
        dgReferenciasClientes.AllowUserToResizeColumns = False
        dgReferenciasClientes.AllowUserToResizeRows = False
        dgReferenciasClientes.BackgroundColor = System.Drawing.Color.White
        dgReferenciasClientes.ColumnHeadersHeight = 21
        dgReferenciasClientes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        dgReferenciasClientes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {cNClienteRefCli, cClienteRefCli, cReferenciaRefCli, cCodBarrasRefCli})
        dgReferenciasClientes.Dock = System.Windows.Forms.DockStyle.Fill
        dgReferenciasClientes.Location = New System.Drawing.Point(3, 17)
        dgReferenciasClientes.Name = "dgReferenciasClientes"
        dgReferenciasClientes.RowHeadersWidth = 25
        dgReferenciasClientes.RowTemplate.Height = 18
        dgReferenciasClientes.Size = New System.Drawing.Size(578, 224)
        dgReferenciasClientes.TabIndex = 1
        '
        'cNClienteRefCli
        '
        cNClienteRefCli.Frozen = True
        cNClienteRefCli.HeaderText = "Cod."
        cNClienteRefCli.Name = "cNClienteRefCli"
        cNClienteRefCli.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        cNClienteRefCli.Width = 70
        '
        'cClienteRefCli
        '
        cClienteRefCli.Frozen = True
        cClienteRefCli.HeaderText = "Cliente"
        cClienteRefCli.Name = "cClienteRefCli"
        cClienteRefCli.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        cClienteRefCli.Width = 180
        '
        'cReferenciaRefCli
        '
        cReferenciaRefCli.Frozen = True
        cReferenciaRefCli.HeaderText = "Referencia"
        cReferenciaRefCli.MaxInputLength = 50
        cReferenciaRefCli.Name = "cReferenciaRefCli"
        cReferenciaRefCli.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cCodBarrasRefCli
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        cCodBarrasRefCli.DefaultCellStyle = DataGridViewCellStyle3
        cCodBarrasRefCli.Frozen = True
        cCodBarrasRefCli.HeaderText = "C. Barras"
        cCodBarrasRefCli.MaxInputLength = 20
        cCodBarrasRefCli.Name = "cCodBarrasRefCli"
        cCodBarrasRefCli.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GroupBox9
        '
        GroupBox9.Controls.Add(dgReferenciasProveedores)
        GroupBox9.Dock = System.Windows.Forms.DockStyle.Fill
        GroupBox9.Location = New System.Drawing.Point(3, 253)
        GroupBox9.Name = "GroupBox9"
        GroupBox9.Size = New System.Drawing.Size(584, 244)
        GroupBox9.TabIndex = 1
        GroupBox9.TabStop = False
        GroupBox9.Text = "Referencias y Cod. Barras de Proveedores del Artículo"
        '
        'dgReferenciasProveedores
        '
        dgReferenciasProveedores.AllowUserToResizeColumns = False
        dgReferenciasProveedores.AllowUserToResizeRows = False
        dgReferenciasProveedores.BackgroundColor = System.Drawing.Color.White
        dgReferenciasProveedores.ColumnHeadersHeight = 21
        dgReferenciasProveedores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        dgReferenciasProveedores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {cNProveedorRefPro, cProveedorRefPro, cReferenciaRefPro, cCodBarrasRefPro})
        dgReferenciasProveedores.Dock = System.Windows.Forms.DockStyle.Fill
        dgReferenciasProveedores.Location = New System.Drawing.Point(3, 17)
        dgReferenciasProveedores.Name = "dgReferenciasProveedores"
        dgReferenciasProveedores.RowHeadersWidth = 25
        dgReferenciasProveedores.RowTemplate.Height = 18
        dgReferenciasProveedores.Size = New System.Drawing.Size(578, 224)
        dgReferenciasProveedores.TabIndex = 0
        '
        'cNProveedorRefPro
        '
        cNProveedorRefPro.Frozen = True
        cNProveedorRefPro.HeaderText = "Cod."
        cNProveedorRefPro.Name = "cNProveedorRefPro"
        cNProveedorRefPro.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        cNProveedorRefPro.Width = 70
        '
        'cProveedorRefPro
        '
        cProveedorRefPro.Frozen = True
        cProveedorRefPro.HeaderText = "Proveedor"
        cProveedorRefPro.Name = "cProveedorRefPro"
        cProveedorRefPro.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        cProveedorRefPro.Width = 180
        '
        'cReferenciaRefPro
        '
        cReferenciaRefPro.Frozen = True
        cReferenciaRefPro.HeaderText = "Referencia"
        cReferenciaRefPro.MaxInputLength = 50
        cReferenciaRefPro.Name = "cReferenciaRefPro"
        cReferenciaRefPro.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cCodBarrasRefPro
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        cCodBarrasRefPro.DefaultCellStyle = DataGridViewCellStyle16
        cCodBarrasRefPro.Frozen = True
        cCodBarrasRefPro.HeaderText = "C. Barras"
        cCodBarrasRefPro.MaxInputLength = 20
        cCodBarrasRefPro.Name = "cCodBarrasRefPro"
        cCodBarrasRefPro.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Panel15
        '
        Panel15.Controls.Add(GroupBox1)
        Panel15.Controls.Add(gbCodBarrasArticuloStock)
        Panel15.Controls.Add(BarraControlStockSinUbicaciones)
        Panel15.Dock = System.Windows.Forms.DockStyle.Left
        Panel15.Location = New System.Drawing.Point(3, 17)
        Panel15.Name = "Panel15"
        Panel15.Size = New System.Drawing.Size(404, 500)
        Panel15.TabIndex = 0
        '
        'GroupBox1
        '
        GroupBox1.Controls.Add(dgStockAlmacenes)
        GroupBox1.Controls.Add(Panel16)
        GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        GroupBox1.Location = New System.Drawing.Point(0, 0)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New System.Drawing.Size(404, 422)
        GroupBox1.TabIndex = 5
        GroupBox1.TabStop = False
        GroupBox1.Text = "Stock del Artículo"
        '
        'dgStockAlmacenes
        '
        dgStockAlmacenes.AllowUserToAddRows = False
        dgStockAlmacenes.AllowUserToDeleteRows = False
        dgStockAlmacenes.AllowUserToResizeColumns = False
        dgStockAlmacenes.AllowUserToResizeRows = False
        dgStockAlmacenes.BackgroundColor = System.Drawing.Color.White
        dgStockAlmacenes.ColumnHeadersHeight = 21
        dgStockAlmacenes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        dgStockAlmacenes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {cNAlmacenStock, cNomAlmacenStock, cStockActual, cStockMinimo})
        dgStockAlmacenes.Dock = System.Windows.Forms.DockStyle.Fill
        dgStockAlmacenes.Location = New System.Drawing.Point(3, 17)
        dgStockAlmacenes.Name = "dgStockAlmacenes"
        dgStockAlmacenes.RowHeadersVisible = False
        dgStockAlmacenes.RowHeadersWidth = 43
        dgStockAlmacenes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        dgStockAlmacenes.Size = New System.Drawing.Size(398, 340)
        dgStockAlmacenes.TabIndex = 7
        '
        'cNAlmacenStock
        '
        cNAlmacenStock.Frozen = True
        cNAlmacenStock.HeaderText = "NAlmacen"
        cNAlmacenStock.Name = "cNAlmacenStock"
        cNAlmacenStock.ReadOnly = True
        cNAlmacenStock.Visible = False
        cNAlmacenStock.Width = 5
        '
        'cNomAlmacenStock
        '
        cNomAlmacenStock.Frozen = True
        cNomAlmacenStock.HeaderText = "Almacén"
        cNomAlmacenStock.Name = "cNomAlmacenStock"
        cNomAlmacenStock.ReadOnly = True
        cNomAlmacenStock.Width = 200
        '
        'cStockActual
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        cStockActual.DefaultCellStyle = DataGridViewCellStyle6
        cStockActual.HeaderText = "Stock Actual"
        cStockActual.MaxInputLength = 10
        cStockActual.Name = "cStockActual"
        cStockActual.ReadOnly = True
        cStockActual.Width = 90
        '
        'cStockMinimo
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        cStockMinimo.DefaultCellStyle = DataGridViewCellStyle15
        cStockMinimo.HeaderText = "Stock Min."
        cStockMinimo.MaxInputLength = 10
        cStockMinimo.Name = "cStockMinimo"
        cStockMinimo.ReadOnly = True
        cStockMinimo.Width = 80
        '
        'Panel16
        '
        Panel16.Controls.Add(Button3)
        Panel16.Controls.Add(btnUbicacionesStock)
        Panel16.Dock = System.Windows.Forms.DockStyle.Bottom
        Panel16.Location = New System.Drawing.Point(3, 357)
        Panel16.Name = "Panel16"
        Panel16.Size = New System.Drawing.Size(398, 62)
        Panel16.TabIndex = 24
        '
        'Button3
        '
        Button3.BackColor = System.Drawing.Color.White
        Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Button3.Location = New System.Drawing.Point(327, 7)
        Button3.Name = "Button3"
        Button3.Size = New System.Drawing.Size(61, 49)
        Button3.TabIndex = 6
        Button3.Text = "Etiqueta"
        Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Button3.UseVisualStyleBackColor = False
        '
        'gbCodBarrasArticuloStock
        '
        gbCodBarrasArticuloStock.Controls.Add(txtCodBarras)
        gbCodBarrasArticuloStock.Controls.Add(Label8)
        gbCodBarrasArticuloStock.Controls.Add(txtCodBarras2)
        gbCodBarrasArticuloStock.Dock = System.Windows.Forms.DockStyle.Bottom
        gbCodBarrasArticuloStock.Location = New System.Drawing.Point(0, 422)
        gbCodBarrasArticuloStock.Name = "gbCodBarrasArticuloStock"
        gbCodBarrasArticuloStock.Size = New System.Drawing.Size(404, 78)
        gbCodBarrasArticuloStock.TabIndex = 6
        gbCodBarrasArticuloStock.TabStop = False
        gbCodBarrasArticuloStock.Text = "Codificación del Artículo"
        '
        'txtCodBarras
        '
        txtCodBarras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCodBarras.Location = New System.Drawing.Point(134, 19)
        txtCodBarras.MaxLength = 15
        txtCodBarras.Name = "txtCodBarras"
        txtCodBarras.Size = New System.Drawing.Size(232, 21)
        txtCodBarras.TabIndex = 0
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.Location = New System.Drawing.Point(10, 22)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(118, 13)
        Label8.TabIndex = 202
        Label8.Text = "Códigos de Barras:"
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCodBarras2
        '
        txtCodBarras2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCodBarras2.Location = New System.Drawing.Point(134, 46)
        txtCodBarras2.MaxLength = 15
        txtCodBarras2.Name = "txtCodBarras2"
        txtCodBarras2.Size = New System.Drawing.Size(232, 21)
        txtCodBarras2.TabIndex = 1
        '
        'BarraControlStockSinUbicaciones
        '
        BarraControlStockSinUbicaciones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {btnAñadirStock, btnEliminarStock, btnModificarStock, btnGuardarStock, btnCancelarStock})
        BarraControlStockSinUbicaciones.Location = New System.Drawing.Point(0, 0)
        BarraControlStockSinUbicaciones.Name = "BarraControlStockSinUbicaciones"
        BarraControlStockSinUbicaciones.Size = New System.Drawing.Size(404, 25)
        BarraControlStockSinUbicaciones.TabIndex = 1
        BarraControlStockSinUbicaciones.Text = "ToolStrip2"
        BarraControlStockSinUbicaciones.Visible = False
        '
        'btnAñadirStock
        '
        btnAñadirStock.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        btnAñadirStock.Enabled = False
        btnAñadirStock.Image = CType(resources.GetObject("btnAñadirStock.Image"), System.Drawing.Image)
        btnAñadirStock.ImageTransparentColor = System.Drawing.Color.Magenta
        btnAñadirStock.Name = "btnAñadirStock"
        btnAñadirStock.Size = New System.Drawing.Size(23, 22)
        btnAñadirStock.Text = "Añadir Entrada de Stock al Almacén Seleccionado"
        btnAñadirStock.ToolTipText = "Añadir Entrada de Stock al Almacén Seleccionado"
        '
        'btnEliminarStock
        '
        btnEliminarStock.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        btnEliminarStock.Enabled = False
        btnEliminarStock.Image = CType(resources.GetObject("btnEliminarStock.Image"), System.Drawing.Image)
        btnEliminarStock.ImageTransparentColor = System.Drawing.Color.Magenta
        btnEliminarStock.Name = "btnEliminarStock"
        btnEliminarStock.Size = New System.Drawing.Size(23, 22)
        btnEliminarStock.Text = "Eliminar Entrada de Stock del Almacén Seleccionado"
        '
        'btnModificarStock
        '
        btnModificarStock.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        btnModificarStock.Enabled = False
        btnModificarStock.Image = CType(resources.GetObject("btnModificarStock.Image"), System.Drawing.Image)
        btnModificarStock.ImageTransparentColor = System.Drawing.Color.Magenta
        btnModificarStock.Name = "btnModificarStock"
        btnModificarStock.Size = New System.Drawing.Size(23, 22)
        btnModificarStock.Text = "Modificar Entrada de Stock del Almacén Seleccionado"
        '
        'btnGuardarStock
        '
        btnGuardarStock.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        btnGuardarStock.Enabled = False
        btnGuardarStock.Image = CType(resources.GetObject("btnGuardarStock.Image"), System.Drawing.Image)
        btnGuardarStock.ImageTransparentColor = System.Drawing.Color.Magenta
        btnGuardarStock.Name = "btnGuardarStock"
        btnGuardarStock.Size = New System.Drawing.Size(23, 22)
        btnGuardarStock.Text = "Guardar Entrada de Stock del Almacén Seleccionado"
        '
        'btnCancelarStock
        '
        btnCancelarStock.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        btnCancelarStock.Enabled = False
        btnCancelarStock.Image = CType(resources.GetObject("btnCancelarStock.Image"), System.Drawing.Image)
        btnCancelarStock.ImageTransparentColor = System.Drawing.Color.Magenta
        btnCancelarStock.Name = "btnCancelarStock"
        btnCancelarStock.Size = New System.Drawing.Size(23, 22)
        btnCancelarStock.Text = "Cancelar Edición de la Entrada de Stock del Almacén Seleccionado"
        '
        'gbStockTallasColores
        '
        gbStockTallasColores.Controls.Add(dgCombinacionesStock)
        gbStockTallasColores.Controls.Add(Panel3)
        gbStockTallasColores.Dock = System.Windows.Forms.DockStyle.Fill
        gbStockTallasColores.Location = New System.Drawing.Point(0, 0)
        gbStockTallasColores.Name = "gbStockTallasColores"
        gbStockTallasColores.Size = New System.Drawing.Size(1000, 520)
        gbStockTallasColores.TabIndex = 0
        gbStockTallasColores.TabStop = False
        gbStockTallasColores.Text = "Combinaciones de Stock Por Almacén"
        gbStockTallasColores.Visible = False
        '
        'dgCombinacionesStock
        '
        dgCombinacionesStock.AllowUserToAddRows = False
        dgCombinacionesStock.AllowUserToDeleteRows = False
        dgCombinacionesStock.AllowUserToResizeColumns = False
        dgCombinacionesStock.AllowUserToResizeRows = False
        dgCombinacionesStock.BackgroundColor = System.Drawing.Color.White
        dgCombinacionesStock.ColumnHeadersHeight = 21
        dgCombinacionesStock.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        dgCombinacionesStock.ContextMenuStrip = MenuCombinacionStock
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        dgCombinacionesStock.DefaultCellStyle = DataGridViewCellStyle28
        dgCombinacionesStock.Dock = System.Windows.Forms.DockStyle.Fill
        dgCombinacionesStock.Location = New System.Drawing.Point(3, 57)
        dgCombinacionesStock.Name = "dgCombinacionesStock"
        dgCombinacionesStock.ReadOnly = True
        dgCombinacionesStock.RowHeadersVisible = False
        dgCombinacionesStock.RowHeadersWidth = 43
        dgCombinacionesStock.Size = New System.Drawing.Size(994, 460)
        dgCombinacionesStock.TabIndex = 0
        '
        'MenuCombinacionStock
        '
        MenuCombinacionStock.Items.AddRange(New System.Windows.Forms.ToolStripItem() {mnuModificarDatosCombinacionStock, mnuEliminarCombinacion, ToolStripMenuItem3})
        MenuCombinacionStock.Name = "MenuCombinacionStock"
        MenuCombinacionStock.Size = New System.Drawing.Size(298, 70)
        '
        'mnuModificarDatosCombinacionStock
        '
        mnuModificarDatosCombinacionStock.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        mnuModificarDatosCombinacionStock.Image = CType(resources.GetObject("mnuModificarDatosCombinacionStock.Image"), System.Drawing.Image)
        mnuModificarDatosCombinacionStock.Name = "mnuModificarDatosCombinacionStock"
        mnuModificarDatosCombinacionStock.Size = New System.Drawing.Size(297, 22)
        mnuModificarDatosCombinacionStock.Text = "Modificar Datos de la Combinación"
        '
        'mnuEliminarCombinacion
        '
        mnuEliminarCombinacion.Image = CType(resources.GetObject("mnuEliminarCombinacion.Image"), System.Drawing.Image)
    End Sub

End Class
