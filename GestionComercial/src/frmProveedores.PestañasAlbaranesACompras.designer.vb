Partial Class frmProveedores
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frmProveedores))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()

        TablaAlbaranes.Dock = System.Windows.Forms.DockStyle.Fill
        TablaAlbaranes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TablaAlbaranes.FullRowSelect = True
        TablaAlbaranes.GridLines = True
        TablaAlbaranes.HideSelection = False
        TablaAlbaranes.Location = New System.Drawing.Point(3, 92)
        TablaAlbaranes.MultiSelect = False
        TablaAlbaranes.Name = "TablaAlbaranes"
        TablaAlbaranes.Size = New System.Drawing.Size(963, 392)
        TablaAlbaranes.TabIndex = 1
        TablaAlbaranes.UseCompatibleStateImageBehavior = False
        TablaAlbaranes.View = System.Windows.Forms.View.Details
        cAlbNFecha.Text = "Fecha"
        cAlbNFecha.Width = 83
        cAlbImporteTotal.Text = "Total"
        cAlbImporteTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        cAlbImporteTotal.Width = 111
        cAlbNFactura.Text = "NFactura"
        cAlbNFactura.Width = 115
        Panel6.Controls.Add(Me.lbAlbaranesBaseImp)
        Panel6.Controls.Add(Me.Label58)
        Panel6.Controls.Add(Me.Label57)
        Panel6.Controls.Add(Me.lbAlbaranesTotal)
        Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Panel6.Location = New System.Drawing.Point(3, 484)
        Panel6.Name = "Panel6"
        Panel6.Size = New System.Drawing.Size(963, 37)
        Panel6.TabIndex = 2
        lbAlbaranesBaseImp.BackColor = System.Drawing.SystemColors.Info
        lbAlbaranesBaseImp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lbAlbaranesBaseImp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbAlbaranesBaseImp.Location = New System.Drawing.Point(332, 8)
        lbAlbaranesBaseImp.Name = "lbAlbaranesBaseImp"
        lbAlbaranesBaseImp.Size = New System.Drawing.Size(81, 21)
        lbAlbaranesBaseImp.TabIndex = 138
        lbAlbaranesBaseImp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label58.AutoSize = True
        Label58.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label58.Location = New System.Drawing.Point(193, 12)
        Label58.Name = "Label58"
        Label58.Size = New System.Drawing.Size(133, 13)
        Label58.TabIndex = 137
        Label58.Text = "Base Imponible Total:"
        Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label57.AutoSize = True
        Label57.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label57.Location = New System.Drawing.Point(426, 12)
        Label57.Name = "Label57"
        Label57.Size = New System.Drawing.Size(90, 13)
        Label57.TabIndex = 139
        Label57.Text = "Importe Total:"
        Label57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbAlbaranesTotal.BackColor = System.Drawing.SystemColors.Info
        lbAlbaranesTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lbAlbaranesTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbAlbaranesTotal.Location = New System.Drawing.Point(522, 8)
        lbAlbaranesTotal.Name = "lbAlbaranesTotal"
        lbAlbaranesTotal.Size = New System.Drawing.Size(84, 21)
        lbAlbaranesTotal.TabIndex = 140
        lbAlbaranesTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Panel5.Controls.Add(Me.PanelAlbaranesFechas)
        Panel5.Controls.Add(Me.ckAlbaranesArchivados)
        Panel5.Controls.Add(Me.ckAlbaranesFacturados)
        Panel5.Controls.Add(Me.btnVerAlbaran)
        Panel5.Controls.Add(Me.ckAlbaranesFechas)
        Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Panel5.Location = New System.Drawing.Point(3, 17)
        Panel5.Name = "Panel5"
        Panel5.Size = New System.Drawing.Size(963, 75)
        Panel5.TabIndex = 0
        PanelAlbaranesFechas.Controls.Add(Me.dtFinAlbaranes)
        PanelAlbaranesFechas.Controls.Add(Me.Label59)
        PanelAlbaranesFechas.Controls.Add(Me.Label60)
        PanelAlbaranesFechas.Controls.Add(Me.dtInicioAlbaranes)
        PanelAlbaranesFechas.Location = New System.Drawing.Point(106, 3)
        PanelAlbaranesFechas.Name = "PanelAlbaranesFechas"
        PanelAlbaranesFechas.Size = New System.Drawing.Size(373, 25)
        PanelAlbaranesFechas.TabIndex = 1
        PanelAlbaranesFechas.Visible = False
        dtFinAlbaranes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtFinAlbaranes.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        dtFinAlbaranes.Location = New System.Drawing.Point(226, 3)
        dtFinAlbaranes.Name = "dtFinAlbaranes"
        dtFinAlbaranes.Size = New System.Drawing.Size(93, 21)
        dtFinAlbaranes.TabIndex = 1
        Label59.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label59.Location = New System.Drawing.Point(172, 8)
        Label59.Name = "Label59"
        Label59.Size = New System.Drawing.Size(48, 12)
        Label59.TabIndex = 136
        Label59.Text = "Hasta:"
        Label59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label60.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label60.Location = New System.Drawing.Point(5, 8)
        Label60.Name = "Label60"
        Label60.Size = New System.Drawing.Size(60, 12)
        Label60.TabIndex = 135
        Label60.Text = "Desde:"
        Label60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        dtInicioAlbaranes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtInicioAlbaranes.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        dtInicioAlbaranes.Location = New System.Drawing.Point(71, 2)
        dtInicioAlbaranes.Name = "dtInicioAlbaranes"
        dtInicioAlbaranes.Size = New System.Drawing.Size(93, 21)
        dtInicioAlbaranes.TabIndex = 0
        ckAlbaranesArchivados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ckAlbaranesArchivados.Location = New System.Drawing.Point(9, 52)
        ckAlbaranesArchivados.Name = "ckAlbaranesArchivados"
        ckAlbaranesArchivados.Size = New System.Drawing.Size(224, 18)
        ckAlbaranesArchivados.TabIndex = 3
        ckAlbaranesArchivados.Text = "Mostrar Albaranes Archivados"
        ckAlbaranesFacturados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ckAlbaranesFacturados.Location = New System.Drawing.Point(9, 31)
        ckAlbaranesFacturados.Name = "ckAlbaranesFacturados"
        ckAlbaranesFacturados.Size = New System.Drawing.Size(224, 18)
        ckAlbaranesFacturados.TabIndex = 2
        ckAlbaranesFacturados.Text = "Mostrar Albaranes Facturados"
        btnVerAlbaran.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnVerAlbaran.Image = CType(resources.GetObject("btnVerAlbaran.Image"), System.Drawing.Image)
        btnVerAlbaran.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnVerAlbaran.Location = New System.Drawing.Point(433, 42)
        btnVerAlbaran.Name = "btnVerAlbaran"
        btnVerAlbaran.Size = New System.Drawing.Size(99, 27)
        btnVerAlbaran.TabIndex = 4
        btnVerAlbaran.TabStop = False
        btnVerAlbaran.Text = "Ver Albaran"
        btnVerAlbaran.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ckAlbaranesFechas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ckAlbaranesFechas.Location = New System.Drawing.Point(9, 10)
        ckAlbaranesFechas.Name = "ckAlbaranesFechas"
        ckAlbaranesFechas.Size = New System.Drawing.Size(72, 18)
        ckAlbaranesFechas.TabIndex = 0
        ckAlbaranesFechas.Text = "Fecha"
        TabPage6.Controls.Add(Me.GroupBox2)
        TabPage6.Location = New System.Drawing.Point(4, 22)
        TabPage6.Name = "TabPage6"
        TabPage6.Size = New System.Drawing.Size(969, 524)
        TabPage6.TabIndex = 7
        TabPage6.Text = "Facturas Ent."
        TabPage6.UseVisualStyleBackColor = True
        GroupBox2.Controls.Add(Me.TablaFacturas)
        GroupBox2.Controls.Add(Me.Panel9)
        GroupBox2.Controls.Add(Me.Panel10)
        GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        GroupBox2.Location = New System.Drawing.Point(0, 0)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New System.Drawing.Size(969, 524)
        GroupBox2.TabIndex = 2
        GroupBox2.TabStop = False
        GroupBox2.Text = "Listado de Facturas del Proveedor"
        TablaFacturas.BackColor = System.Drawing.Color.White
        TablaFacturas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TablaFacturas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader35, Me.ColumnHeader37, Me.ColumnHeader38, Me.ColumnHeader39, Me.ColumnHeader40})
        TablaFacturas.Dock = System.Windows.Forms.DockStyle.Fill
        TablaFacturas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TablaFacturas.FullRowSelect = True
        TablaFacturas.GridLines = True
        TablaFacturas.Location = New System.Drawing.Point(3, 75)
        TablaFacturas.Name = "TablaFacturas"
        TablaFacturas.Size = New System.Drawing.Size(963, 409)
        TablaFacturas.TabIndex = 3
        TablaFacturas.UseCompatibleStateImageBehavior = False
        TablaFacturas.View = System.Windows.Forms.View.Details
        ColumnHeader28.Text = "Contab."
        ColumnHeader29.Text = "Nº Factura"
        ColumnHeader29.Width = 77
        ColumnHeader30.Text = "Fecha"
        ColumnHeader30.Width = 73
        ColumnHeader35.Text = "B. Imponible"
        ColumnHeader35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ColumnHeader35.Width = 93
        ColumnHeader37.Text = "Total"
        ColumnHeader37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ColumnHeader37.Width = 88
        ColumnHeader38.Text = "Cobrado"
        ColumnHeader38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ColumnHeader38.Width = 80
        ColumnHeader39.Text = "Pendiente"
        ColumnHeader39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ColumnHeader39.Width = 80
        ColumnHeader40.Text = "ImpImva"
        ColumnHeader40.Width = 0
        Panel9.Controls.Add(Me.Label61)
        Panel9.Controls.Add(Me.lbTotalIvaFacturas)
        Panel9.Controls.Add(Me.Label64)
        Panel9.Controls.Add(Me.lbTotalBaseFacturas)
        Panel9.Controls.Add(Me.Label67)
        Panel9.Controls.Add(Me.lbTotalFacturas)
        Panel9.Controls.Add(Me.Label68)
        Panel9.Controls.Add(Me.lbTotalCobFacturas)
        Panel9.Controls.Add(Me.Label71)
        Panel9.Controls.Add(Me.lbTotalPteFacturas)
        Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Panel9.Location = New System.Drawing.Point(3, 484)
        Panel9.Name = "Panel9"
        Panel9.Size = New System.Drawing.Size(963, 37)
        Panel9.TabIndex = 2
        Label61.AutoSize = True
        Label61.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label61.Location = New System.Drawing.Point(271, 11)
        Label61.Name = "Label61"
        Label61.Size = New System.Drawing.Size(65, 13)
        Label61.TabIndex = 174
        Label61.Text = "Total IVA:"
        Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbTotalIvaFacturas.BackColor = System.Drawing.SystemColors.Info
        lbTotalIvaFacturas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lbTotalIvaFacturas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbTotalIvaFacturas.Location = New System.Drawing.Point(342, 7)
        lbTotalIvaFacturas.Name = "lbTotalIvaFacturas"
        lbTotalIvaFacturas.Size = New System.Drawing.Size(88, 21)
        lbTotalIvaFacturas.TabIndex = 173
        lbTotalIvaFacturas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label64.AutoSize = True
        Label64.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label64.Location = New System.Drawing.Point(54, 10)
        Label64.Name = "Label64"
        Label64.Size = New System.Drawing.Size(103, 13)
        Label64.TabIndex = 172
        Label64.Text = "Total Base Imp.:"
        Label64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbTotalBaseFacturas.BackColor = System.Drawing.SystemColors.Info
        lbTotalBaseFacturas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lbTotalBaseFacturas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbTotalBaseFacturas.Location = New System.Drawing.Point(163, 7)
        lbTotalBaseFacturas.Name = "lbTotalBaseFacturas"
        lbTotalBaseFacturas.Size = New System.Drawing.Size(102, 21)
        lbTotalBaseFacturas.TabIndex = 171
        lbTotalBaseFacturas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label67.AutoSize = True
        Label67.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label67.Location = New System.Drawing.Point(436, 11)
        Label67.Name = "Label67"
        Label67.Size = New System.Drawing.Size(72, 13)
        Label67.TabIndex = 170
        Label67.Text = "Total Fras.:"
        Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbTotalFacturas.BackColor = System.Drawing.SystemColors.Info
        lbTotalFacturas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lbTotalFacturas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbTotalFacturas.Location = New System.Drawing.Point(514, 7)
        lbTotalFacturas.Name = "lbTotalFacturas"
        lbTotalFacturas.Size = New System.Drawing.Size(102, 21)
        lbTotalFacturas.TabIndex = 169
        lbTotalFacturas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label68.AutoSize = True
        Label68.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label68.Location = New System.Drawing.Point(622, 11)
        Label68.Name = "Label68"
        Label68.Size = New System.Drawing.Size(71, 13)
        Label68.TabIndex = 168
        Label68.Text = "Total Cob.:"
        Label68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbTotalCobFacturas.BackColor = System.Drawing.SystemColors.Info
        lbTotalCobFacturas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lbTotalCobFacturas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbTotalCobFacturas.Location = New System.Drawing.Point(699, 7)
        lbTotalCobFacturas.Name = "lbTotalCobFacturas"
        lbTotalCobFacturas.Size = New System.Drawing.Size(89, 21)
        lbTotalCobFacturas.TabIndex = 167
        lbTotalCobFacturas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label71.AutoSize = True
        Label71.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label71.Location = New System.Drawing.Point(794, 11)
        Label71.Name = "Label71"
        Label71.Size = New System.Drawing.Size(66, 13)
        Label71.TabIndex = 166
        Label71.Text = "Total Pte.:"
        Label71.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbTotalPteFacturas.BackColor = System.Drawing.SystemColors.Info
        lbTotalPteFacturas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lbTotalPteFacturas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbTotalPteFacturas.Location = New System.Drawing.Point(866, 7)
        lbTotalPteFacturas.Name = "lbTotalPteFacturas"
        lbTotalPteFacturas.Size = New System.Drawing.Size(88, 21)
        lbTotalPteFacturas.TabIndex = 165
        lbTotalPteFacturas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Panel10.Controls.Add(Me.PanelFacturasFechas)
        Panel10.Controls.Add(Me.ckFacturasArchivadas)
        Panel10.Controls.Add(Me.btnVerFactura)
        Panel10.Controls.Add(Me.ckFacturasFechas)
        Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Panel10.Location = New System.Drawing.Point(3, 17)
        Panel10.Name = "Panel10"
        Panel10.Size = New System.Drawing.Size(963, 58)
        Panel10.TabIndex = 0
        PanelFacturasFechas.Controls.Add(Me.dtFinFacturas)
        PanelFacturasFechas.Controls.Add(Me.Label69)
        PanelFacturasFechas.Controls.Add(Me.Label70)
        PanelFacturasFechas.Controls.Add(Me.dtInicioFacturas)
        PanelFacturasFechas.Location = New System.Drawing.Point(106, 3)
        PanelFacturasFechas.Name = "PanelFacturasFechas"
        PanelFacturasFechas.Size = New System.Drawing.Size(373, 25)
        PanelFacturasFechas.TabIndex = 1
        PanelFacturasFechas.Visible = False
        dtFinFacturas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtFinFacturas.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        dtFinFacturas.Location = New System.Drawing.Point(226, 3)
        dtFinFacturas.Name = "dtFinFacturas"
        dtFinFacturas.Size = New System.Drawing.Size(93, 21)
        dtFinFacturas.TabIndex = 1
        Label69.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label69.Location = New System.Drawing.Point(172, 8)
        Label69.Name = "Label69"
        Label69.Size = New System.Drawing.Size(48, 12)
        Label69.TabIndex = 136
        Label69.Text = "Hasta:"
        Label69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label70.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label70.Location = New System.Drawing.Point(5, 8)
        Label70.Name = "Label70"
        Label70.Size = New System.Drawing.Size(60, 12)
        Label70.TabIndex = 135
        Label70.Text = "Desde:"
        Label70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        dtInicioFacturas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtInicioFacturas.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        dtInicioFacturas.Location = New System.Drawing.Point(71, 2)
        dtInicioFacturas.Name = "dtInicioFacturas"
        dtInicioFacturas.Size = New System.Drawing.Size(93, 21)
        dtInicioFacturas.TabIndex = 0
        ckFacturasArchivadas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ckFacturasArchivadas.Location = New System.Drawing.Point(9, 34)
        ckFacturasArchivadas.Name = "ckFacturasArchivadas"
        ckFacturasArchivadas.Size = New System.Drawing.Size(224, 18)
        ckFacturasArchivadas.TabIndex = 3
        ckFacturasArchivadas.Text = "Mostrar Facturas Archivadas"
        btnVerFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnVerFactura.Image = CType(resources.GetObject("btnVerFactura.Image"), System.Drawing.Image)
        btnVerFactura.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnVerFactura.Location = New System.Drawing.Point(485, 25)
        btnVerFactura.Name = "btnVerFactura"
        btnVerFactura.Size = New System.Drawing.Size(99, 27)
        btnVerFactura.TabIndex = 4
        btnVerFactura.TabStop = False
        btnVerFactura.Text = "Ver Factura"
        btnVerFactura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ckFacturasFechas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ckFacturasFechas.Location = New System.Drawing.Point(9, 10)
        ckFacturasFechas.Name = "ckFacturasFechas"
        ckFacturasFechas.Size = New System.Drawing.Size(72, 18)
        ckFacturasFechas.TabIndex = 0
        ckFacturasFechas.Text = "Fecha"
        TabPage7.Controls.Add(Me.GroupBox9)
        TabPage7.Controls.Add(Me.Panel11)
        TabPage7.Controls.Add(Me.Panel12)
        TabPage7.Location = New System.Drawing.Point(4, 22)
        TabPage7.Name = "TabPage7"
        TabPage7.Size = New System.Drawing.Size(969, 524)
        TabPage7.TabIndex = 8
        TabPage7.Text = "Compras"
        TabPage7.UseVisualStyleBackColor = True
        GroupBox9.Controls.Add(Me.dgCompras)
        GroupBox9.Dock = System.Windows.Forms.DockStyle.Fill
        GroupBox9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox9.Location = New System.Drawing.Point(0, 184)
        GroupBox9.Name = "GroupBox9"
        GroupBox9.Size = New System.Drawing.Size(969, 303)
        GroupBox9.TabIndex = 10
        GroupBox9.TabStop = False
        GroupBox9.Text = "Tabla de Compras"
        dgCompras.AllowUserToAddRows = False
        dgCompras.AllowUserToDeleteRows = False
        dgCompras.AllowUserToResizeRows = False
        dgCompras.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        dgCompras.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        dgCompras.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNArticuloCompras, Me.cReferenciaCompras, Me.cConceptoCompras, Me.cTallaCompras, Me.cColorCompras, Me.cCantidadCompras, Me.cPrecioCompras, Me.cDescuentoCompras, Me.cImporteCompras, Me.cFechaCompras, Me.cNFacturaCompras})
        dgCompras.Dock = System.Windows.Forms.DockStyle.Fill
        dgCompras.Location = New System.Drawing.Point(3, 17)
        dgCompras.Name = "dgCompras"
        dgCompras.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        dgCompras.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        dgCompras.Size = New System.Drawing.Size(963, 283)
        dgCompras.TabIndex = 166
        cNArticuloCompras.DataPropertyName = "NArticulo"
        cNArticuloCompras.FillWeight = 60.0!
        cNArticuloCompras.HeaderText = "NArticulo"
        cNArticuloCompras.Name = "cNArticuloCompras"
        cNArticuloCompras.ReadOnly = True
        cNArticuloCompras.Visible = False
        cNArticuloCompras.Width = 50
        cReferenciaCompras.DataPropertyName = "Referencia"
        cReferenciaCompras.FillWeight = 60.0!
        cReferenciaCompras.HeaderText = "Referencia"
        cReferenciaCompras.Name = "cReferenciaCompras"
        cReferenciaCompras.ReadOnly = True
        cReferenciaCompras.Width = 80
        cConceptoCompras.DataPropertyName = "Concepto"
        cConceptoCompras.FillWeight = 60.0!
        cConceptoCompras.HeaderText = "Concepto"
        cConceptoCompras.Name = "cConceptoCompras"
        cConceptoCompras.ReadOnly = True
        cConceptoCompras.Width = 200
        cTallaCompras.DataPropertyName = "Talla"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        cTallaCompras.DefaultCellStyle = DataGridViewCellStyle1
        cTallaCompras.FillWeight = 60.0!
        cTallaCompras.HeaderText = "Talla"
        cTallaCompras.Name = "cTallaCompras"
        cTallaCompras.ReadOnly = True
        cTallaCompras.Width = 70
        cColorCompras.DataPropertyName = "Color"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        cColorCompras.DefaultCellStyle = DataGridViewCellStyle2
        cColorCompras.FillWeight = 60.0!
        cColorCompras.HeaderText = "Color"
        cColorCompras.Name = "cColorCompras"
        cColorCompras.ReadOnly = True
        cCantidadCompras.DataPropertyName = "Cantidad"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.NullValue = "0"
        cCantidadCompras.DefaultCellStyle = DataGridViewCellStyle3
        cCantidadCompras.FillWeight = 60.0!
        cCantidadCompras.HeaderText = "Cant."
        cCantidadCompras.Name = "cCantidadCompras"
        cCantidadCompras.ReadOnly = True
        cCantidadCompras.Width = 80
        cPrecioCompras.DataPropertyName = "Precio"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        cPrecioCompras.DefaultCellStyle = DataGridViewCellStyle4
        cPrecioCompras.HeaderText = "Precio"
        cPrecioCompras.Name = "cPrecioCompras"
        cPrecioCompras.ReadOnly = True
        cPrecioCompras.Width = 80
        cDescuentoCompras.DataPropertyName = "Dto"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        cDescuentoCompras.DefaultCellStyle = DataGridViewCellStyle5
        cDescuentoCompras.HeaderText = "Dto."
        cDescuentoCompras.Name = "cDescuentoCompras"
        cDescuentoCompras.ReadOnly = True
        cDescuentoCompras.Width = 60
        cImporteCompras.DataPropertyName = "Importe"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        cImporteCompras.DefaultCellStyle = DataGridViewCellStyle6
        cImporteCompras.HeaderText = "Importe"
        cImporteCompras.Name = "cImporteCompras"
        cImporteCompras.ReadOnly = True
        cImporteCompras.Width = 80
        cFechaCompras.DataPropertyName = "Fecha"
        DataGridViewCellStyle7.Format = "d"
        cFechaCompras.DefaultCellStyle = DataGridViewCellStyle7
        cFechaCompras.HeaderText = "Fecha"
        cFechaCompras.Name = "cFechaCompras"
        cFechaCompras.ReadOnly = True
        cFechaCompras.Width = 80
        cNFacturaCompras.DataPropertyName = "NFactura"
        cNFacturaCompras.HeaderText = "Nº Factura"
        cNFacturaCompras.Name = "cNFacturaCompras"
        cNFacturaCompras.ReadOnly = True
        cNFacturaCompras.Width = 80
        Panel11.Controls.Add(Me.Label74)
        Panel11.Controls.Add(Me.lbComprasTotal)
        Panel11.Dock = System.Windows.Forms.DockStyle.Bottom
        Panel11.Location = New System.Drawing.Point(0, 487)
        Panel11.Name = "Panel11"
        Panel11.Size = New System.Drawing.Size(969, 37)
        Panel11.TabIndex = 8
        Label74.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label74.AutoSize = True
        Label74.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label74.Location = New System.Drawing.Point(759, 12)
        Label74.Name = "Label74"
        Label74.Size = New System.Drawing.Size(90, 13)
        Label74.TabIndex = 139
        Label74.Text = "Importe Total:"
        Label74.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lbComprasTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        lbComprasTotal.BackColor = System.Drawing.SystemColors.Info
        lbComprasTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lbComprasTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbComprasTotal.Location = New System.Drawing.Point(855, 8)
        lbComprasTotal.Name = "lbComprasTotal"
        lbComprasTotal.Size = New System.Drawing.Size(84, 21)
        lbComprasTotal.TabIndex = 140
        lbComprasTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Panel12.Controls.Add(Me.GroupBox6)
        Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Panel12.Location = New System.Drawing.Point(0, 0)
        Panel12.Name = "Panel12"
        Panel12.Size = New System.Drawing.Size(969, 184)
        Panel12.TabIndex = 6
        GroupBox6.Controls.Add(Me.PanelOrigenCompras)
        GroupBox6.Controls.Add(Me.PanelFamiliaCompras)
        GroupBox6.Controls.Add(Me.ckCalidadCompras)
        GroupBox6.Controls.Add(Me.ckMarcaCompras)
        GroupBox6.Controls.Add(Me.ckFamiliaCompras)
        GroupBox6.Controls.Add(Me.PanelMarcaCompras)
        GroupBox6.Controls.Add(Me.PanelCalidadCompras)
        GroupBox6.Controls.Add(Me.dtComprasFin)
        GroupBox6.Controls.Add(Me.Label76)
        GroupBox6.Controls.Add(Me.dtComprasInicio)
        GroupBox6.Controls.Add(Me.Label77)
        GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        GroupBox6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox6.Location = New System.Drawing.Point(0, 0)
        GroupBox6.Name = "GroupBox6"
        GroupBox6.Size = New System.Drawing.Size(969, 184)
        GroupBox6.TabIndex = 139
        GroupBox6.TabStop = False
        GroupBox6.Text = "Filtro Compras"
        PanelOrigenCompras.Controls.Add(Me.Label19)
        PanelOrigenCompras.Controls.Add(Me.cbOrigenCompras)
        PanelOrigenCompras.Location = New System.Drawing.Point(50, 17)
        PanelOrigenCompras.Name = "PanelOrigenCompras"
        PanelOrigenCompras.Size = New System.Drawing.Size(220, 28)
        PanelOrigenCompras.TabIndex = 329
        Label19.AutoSize = True
        Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label19.Location = New System.Drawing.Point(16, 6)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(50, 13)
        Label19.TabIndex = 138
        Label19.Text = "Origen:"
        Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        cbOrigenCompras.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cbOrigenCompras.FormattingEnabled = True
        cbOrigenCompras.Items.AddRange(New Object() {"Artículos", "Materias Primas"})
        cbOrigenCompras.Location = New System.Drawing.Point(72, 3)
        cbOrigenCompras.Name = "cbOrigenCompras"
        cbOrigenCompras.Size = New System.Drawing.Size(135, 21)
        cbOrigenCompras.TabIndex = 137
        PanelFamiliaCompras.Controls.Add(Me.ckSubfamiliaCompras)
        PanelFamiliaCompras.Controls.Add(Me.lbRefFamiliaCompras)
        PanelFamiliaCompras.Controls.Add(Me.lbFamiliaCompras)
        PanelFamiliaCompras.Controls.Add(Me.btnBuscarFamiliaCompras)
        PanelFamiliaCompras.Controls.Add(Me.PanelSubfamiliaCompras)
        PanelFamiliaCompras.Location = New System.Drawing.Point(82, 75)
        PanelFamiliaCompras.Name = "PanelFamiliaCompras"
        PanelFamiliaCompras.Size = New System.Drawing.Size(897, 48)
        PanelFamiliaCompras.TabIndex = 328
        PanelFamiliaCompras.Visible = False
        ckSubfamiliaCompras.AutoSize = True
        ckSubfamiliaCompras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ckSubfamiliaCompras.Location = New System.Drawing.Point(3, 28)
        ckSubfamiliaCompras.Name = "ckSubfamiliaCompras"
        ckSubfamiliaCompras.Size = New System.Drawing.Size(86, 17)
        ckSubfamiliaCompras.TabIndex = 292
        ckSubfamiliaCompras.Text = "Subfamilia"
        lbRefFamiliaCompras.BackColor = System.Drawing.SystemColors.Info
        lbRefFamiliaCompras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lbRefFamiliaCompras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbRefFamiliaCompras.Location = New System.Drawing.Point(45, 0)
        lbRefFamiliaCompras.Name = "lbRefFamiliaCompras"
        lbRefFamiliaCompras.Size = New System.Drawing.Size(138, 21)
        lbRefFamiliaCompras.TabIndex = 274
        lbRefFamiliaCompras.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lbFamiliaCompras.BackColor = System.Drawing.SystemColors.Info
        lbFamiliaCompras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lbFamiliaCompras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbFamiliaCompras.Location = New System.Drawing.Point(192, 0)
        lbFamiliaCompras.Name = "lbFamiliaCompras"
        lbFamiliaCompras.Size = New System.Drawing.Size(647, 21)
        lbFamiliaCompras.TabIndex = 273
        lbFamiliaCompras.Text = "<NINGUNA>"
        lbFamiliaCompras.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        btnBuscarFamiliaCompras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnBuscarFamiliaCompras.Image = CType(resources.GetObject("btnBuscarFamiliaCompras.Image"), System.Drawing.Image)
        btnBuscarFamiliaCompras.Location = New System.Drawing.Point(849, 0)
        btnBuscarFamiliaCompras.Name = "btnBuscarFamiliaCompras"
        btnBuscarFamiliaCompras.Size = New System.Drawing.Size(36, 21)
        btnBuscarFamiliaCompras.TabIndex = 265
        btnBuscarFamiliaCompras.TabStop = False
        PanelSubfamiliaCompras.Controls.Add(Me.lbRefSubfamiliaCompras)
        PanelSubfamiliaCompras.Controls.Add(Me.lbSubfamiliaCompras)
        PanelSubfamiliaCompras.Controls.Add(Me.btnBuscarSubfamiliaCompras)
        PanelSubfamiliaCompras.Location = New System.Drawing.Point(92, 24)
        PanelSubfamiliaCompras.Name = "PanelSubfamiliaCompras"
        PanelSubfamiliaCompras.Size = New System.Drawing.Size(805, 23)
        PanelSubfamiliaCompras.TabIndex = 300
        PanelSubfamiliaCompras.Visible = False
        lbRefSubfamiliaCompras.BackColor = System.Drawing.SystemColors.Info
        lbRefSubfamiliaCompras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lbRefSubfamiliaCompras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbRefSubfamiliaCompras.Location = New System.Drawing.Point(3, 1)
        lbRefSubfamiliaCompras.Name = "lbRefSubfamiliaCompras"
        lbRefSubfamiliaCompras.Size = New System.Drawing.Size(115, 21)
        lbRefSubfamiliaCompras.TabIndex = 295
        lbRefSubfamiliaCompras.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lbSubfamiliaCompras.BackColor = System.Drawing.SystemColors.Info
        lbSubfamiliaCompras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lbSubfamiliaCompras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbSubfamiliaCompras.Location = New System.Drawing.Point(124, 1)
        lbSubfamiliaCompras.Name = "lbSubfamiliaCompras"
        lbSubfamiliaCompras.Size = New System.Drawing.Size(623, 21)
        lbSubfamiliaCompras.TabIndex = 294
        lbSubfamiliaCompras.Text = "<NINGUNA>"
        lbSubfamiliaCompras.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        btnBuscarSubfamiliaCompras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnBuscarSubfamiliaCompras.Image = CType(resources.GetObject("btnBuscarSubfamiliaCompras.Image"), System.Drawing.Image)
        btnBuscarSubfamiliaCompras.Location = New System.Drawing.Point(757, 1)
        btnBuscarSubfamiliaCompras.Name = "btnBuscarSubfamiliaCompras"
        btnBuscarSubfamiliaCompras.Size = New System.Drawing.Size(36, 21)
        btnBuscarSubfamiliaCompras.TabIndex = 293
        btnBuscarSubfamiliaCompras.TabStop = False
        ckCalidadCompras.AutoSize = True
        ckCalidadCompras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ckCalidadCompras.Location = New System.Drawing.Point(10, 156)
        ckCalidadCompras.Name = "ckCalidadCompras"
        ckCalidadCompras.Size = New System.Drawing.Size(69, 17)
        ckCalidadCompras.TabIndex = 325
        ckCalidadCompras.Text = "Calidad"
        ckMarcaCompras.AutoSize = True
        ckMarcaCompras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ckMarcaCompras.Location = New System.Drawing.Point(10, 130)
        ckMarcaCompras.Name = "ckMarcaCompras"
        ckMarcaCompras.Size = New System.Drawing.Size(60, 17)
        ckMarcaCompras.TabIndex = 324
        ckMarcaCompras.Text = "Marca"
        ckFamiliaCompras.AutoSize = True
        ckFamiliaCompras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ckFamiliaCompras.Location = New System.Drawing.Point(10, 80)
        ckFamiliaCompras.Name = "ckFamiliaCompras"
        ckFamiliaCompras.Size = New System.Drawing.Size(66, 17)
        ckFamiliaCompras.TabIndex = 323
        ckFamiliaCompras.Text = "Familia"
        PanelMarcaCompras.Controls.Add(Me.lbRefMarcaCompras)
        PanelMarcaCompras.Controls.Add(Me.btnBuscarMarcaCompras)
        PanelMarcaCompras.Controls.Add(Me.lbMarcaCompras)
        PanelMarcaCompras.Location = New System.Drawing.Point(127, 126)
        PanelMarcaCompras.Name = "PanelMarcaCompras"
        PanelMarcaCompras.Size = New System.Drawing.Size(852, 23)
        PanelMarcaCompras.TabIndex = 326
        PanelMarcaCompras.Visible = False
        lbRefMarcaCompras.BackColor = System.Drawing.SystemColors.Info
        lbRefMarcaCompras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lbRefMarcaCompras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbRefMarcaCompras.Location = New System.Drawing.Point(0, 0)
        lbRefMarcaCompras.Name = "lbRefMarcaCompras"
        lbRefMarcaCompras.Size = New System.Drawing.Size(138, 21)
        lbRefMarcaCompras.TabIndex = 276
        lbRefMarcaCompras.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        btnBuscarMarcaCompras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnBuscarMarcaCompras.Image = CType(resources.GetObject("btnBuscarMarcaCompras.Image"), System.Drawing.Image)
        btnBuscarMarcaCompras.Location = New System.Drawing.Point(804, 0)
        btnBuscarMarcaCompras.Name = "btnBuscarMarcaCompras"
        btnBuscarMarcaCompras.Size = New System.Drawing.Size(36, 21)
        btnBuscarMarcaCompras.TabIndex = 266
        btnBuscarMarcaCompras.TabStop = False
        lbMarcaCompras.BackColor = System.Drawing.SystemColors.Info
        lbMarcaCompras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lbMarcaCompras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbMarcaCompras.Location = New System.Drawing.Point(147, 0)
        lbMarcaCompras.Name = "lbMarcaCompras"
        lbMarcaCompras.Size = New System.Drawing.Size(647, 21)
        lbMarcaCompras.TabIndex = 275
        lbMarcaCompras.Text = "<NINGUNA>"
        lbMarcaCompras.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        PanelCalidadCompras.Controls.Add(Me.lbRefCalidadCompras)
        PanelCalidadCompras.Controls.Add(Me.btnBuscarCalidadCompras)
        PanelCalidadCompras.Controls.Add(Me.lbCalidadCompras)
        PanelCalidadCompras.Location = New System.Drawing.Point(127, 152)
        PanelCalidadCompras.Name = "PanelCalidadCompras"
        PanelCalidadCompras.Size = New System.Drawing.Size(852, 23)
        PanelCalidadCompras.TabIndex = 327
        PanelCalidadCompras.Visible = False
        lbRefCalidadCompras.BackColor = System.Drawing.SystemColors.Info
        lbRefCalidadCompras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lbRefCalidadCompras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbRefCalidadCompras.Location = New System.Drawing.Point(0, 0)
        lbRefCalidadCompras.Name = "lbRefCalidadCompras"
        lbRefCalidadCompras.Size = New System.Drawing.Size(138, 21)
        lbRefCalidadCompras.TabIndex = 278
        lbRefCalidadCompras.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        btnBuscarCalidadCompras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnBuscarCalidadCompras.Image = CType(resources.GetObject("btnBuscarCalidadCompras.Image"), System.Drawing.Image)
        btnBuscarCalidadCompras.Location = New System.Drawing.Point(804, 0)
        btnBuscarCalidadCompras.Name = "btnBuscarCalidadCompras"
        btnBuscarCalidadCompras.Size = New System.Drawing.Size(36, 21)
        btnBuscarCalidadCompras.TabIndex = 267
        btnBuscarCalidadCompras.TabStop = False
        lbCalidadCompras.BackColor = System.Drawing.SystemColors.Info
        lbCalidadCompras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lbCalidadCompras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbCalidadCompras.Location = New System.Drawing.Point(147, 0)
        lbCalidadCompras.Name = "lbCalidadCompras"
        lbCalidadCompras.Size = New System.Drawing.Size(647, 21)
        lbCalidadCompras.TabIndex = 277
        lbCalidadCompras.Text = "<NINGUNA>"
        lbCalidadCompras.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        dtComprasFin.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtComprasFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        dtComprasFin.Location = New System.Drawing.Point(277, 47)
        dtComprasFin.Name = "dtComprasFin"
        dtComprasFin.Size = New System.Drawing.Size(93, 21)
        dtComprasFin.TabIndex = 1
        Label76.AutoSize = True
        Label76.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label76.Location = New System.Drawing.Point(227, 51)
        Label76.Name = "Label76"
        Label76.Size = New System.Drawing.Size(44, 13)
        Label76.TabIndex = 136
        Label76.Text = "Hasta:"
        Label76.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        dtComprasInicio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtComprasInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        dtComprasInicio.Location = New System.Drawing.Point(122, 47)
        dtComprasInicio.Name = "dtComprasInicio"
        dtComprasInicio.Size = New System.Drawing.Size(93, 21)
        dtComprasInicio.TabIndex = 0
        Label77.AutoSize = True
        Label77.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label77.Location = New System.Drawing.Point(4, 51)
        Label77.Name = "Label77"
        Label77.Size = New System.Drawing.Size(112, 13)
        Label77.TabIndex = 135
        Label77.Text = "Con Fecha Desde:"
        Label77.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        TabPage8.Controls.Add(Me.GroupBox10)
        TabPage8.Controls.Add(Me.GroupBox12)
        TabPage8.Controls.Add(Me.GroupBox11)
        TabPage8.Location = New System.Drawing.Point(4, 22)
        TabPage8.Name = "TabPage8"
        TabPage8.Padding = New System.Windows.Forms.Padding(3)
        TabPage8.Size = New System.Drawing.Size(982, 520)
        TabPage8.TabIndex = 9
        TabPage8.Text = "Articulos / Mat. Primas"
        TabPage8.UseVisualStyleBackColor = True

    End Sub

End Class
