<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgEntradasSalidas
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Puede modificarse usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgEntradasSalidas))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.pTallasColores = New System.Windows.Forms.Panel
        Me.lbColor = New System.Windows.Forms.Label
        Me.lbTalla = New System.Windows.Forms.Label
        Me.lbNombre = New System.Windows.Forms.Label
        Me.btnVerAlbaran = New System.Windows.Forms.Button
        Me.dtDesde = New System.Windows.Forms.DateTimePicker
        Me.dtHasta = New System.Windows.Forms.DateTimePicker
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.chFecha = New System.Windows.Forms.CheckBox
        Me.btnVerPedido = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TablaArt = New System.Windows.Forms.ListView
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.cTalla = New System.Windows.Forms.ColumnHeader
        Me.cColor = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lbTotalImp = New System.Windows.Forms.Label
        Me.lbTotalCant = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TablaArt2 = New System.Windows.Forms.ListView
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.lbTotalImp2 = New System.Windows.Forms.Label
        Me.lbTotalCant2 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.ToolStrip1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.pTallasColores.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(941, 36)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(49, 33)
        Me.btnCerrar.Text = "Cerrar"
        Me.btnCerrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 36)
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.pTallasColores)
        Me.Panel5.Controls.Add(Me.lbNombre)
        Me.Panel5.Controls.Add(Me.btnVerAlbaran)
        Me.Panel5.Controls.Add(Me.dtDesde)
        Me.Panel5.Controls.Add(Me.dtHasta)
        Me.Panel5.Controls.Add(Me.Label42)
        Me.Panel5.Controls.Add(Me.Label43)
        Me.Panel5.Controls.Add(Me.chFecha)
        Me.Panel5.Controls.Add(Me.btnVerPedido)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 36)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(941, 85)
        Me.Panel5.TabIndex = 144
        '
        'pTallasColores
        '
        Me.pTallasColores.Controls.Add(Me.lbColor)
        Me.pTallasColores.Controls.Add(Me.lbTalla)
        Me.pTallasColores.Location = New System.Drawing.Point(554, 9)
        Me.pTallasColores.Name = "pTallasColores"
        Me.pTallasColores.Size = New System.Drawing.Size(259, 32)
        Me.pTallasColores.TabIndex = 145
        '
        'lbColor
        '
        Me.lbColor.BackColor = System.Drawing.SystemColors.Info
        Me.lbColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbColor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbColor.Location = New System.Drawing.Point(127, 0)
        Me.lbColor.Name = "lbColor"
        Me.lbColor.Size = New System.Drawing.Size(118, 29)
        Me.lbColor.TabIndex = 206
        Me.lbColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbTalla
        '
        Me.lbTalla.BackColor = System.Drawing.SystemColors.Info
        Me.lbTalla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTalla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTalla.Location = New System.Drawing.Point(3, 0)
        Me.lbTalla.Name = "lbTalla"
        Me.lbTalla.Size = New System.Drawing.Size(118, 29)
        Me.lbTalla.TabIndex = 205
        Me.lbTalla.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbNombre
        '
        Me.lbNombre.BackColor = System.Drawing.SystemColors.Info
        Me.lbNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNombre.Location = New System.Drawing.Point(58, 9)
        Me.lbNombre.Name = "lbNombre"
        Me.lbNombre.Size = New System.Drawing.Size(490, 29)
        Me.lbNombre.TabIndex = 204
        Me.lbNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnVerAlbaran
        '
        Me.btnVerAlbaran.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerAlbaran.Image = CType(resources.GetObject("btnVerAlbaran.Image"), System.Drawing.Image)
        Me.btnVerAlbaran.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerAlbaran.Location = New System.Drawing.Point(744, 47)
        Me.btnVerAlbaran.Name = "btnVerAlbaran"
        Me.btnVerAlbaran.Size = New System.Drawing.Size(99, 27)
        Me.btnVerAlbaran.TabIndex = 203
        Me.btnVerAlbaran.TabStop = False
        Me.btnVerAlbaran.Text = "Ver Albaran"
        Me.btnVerAlbaran.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtDesde
        '
        Me.dtDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde.Location = New System.Drawing.Point(158, 50)
        Me.dtDesde.Name = "dtDesde"
        Me.dtDesde.Size = New System.Drawing.Size(93, 21)
        Me.dtDesde.TabIndex = 192
        Me.dtDesde.Visible = False
        '
        'dtHasta
        '
        Me.dtHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta.Location = New System.Drawing.Point(317, 50)
        Me.dtHasta.Name = "dtHasta"
        Me.dtHasta.Size = New System.Drawing.Size(93, 21)
        Me.dtHasta.TabIndex = 193
        Me.dtHasta.Visible = False
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(263, 55)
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
        Me.Label43.Location = New System.Drawing.Point(96, 55)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(60, 12)
        Me.Label43.TabIndex = 194
        Me.Label43.Text = "Desde:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label43.Visible = False
        '
        'chFecha
        '
        Me.chFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFecha.Location = New System.Drawing.Point(26, 54)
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
        Me.btnVerPedido.Location = New System.Drawing.Point(620, 47)
        Me.btnVerPedido.Name = "btnVerPedido"
        Me.btnVerPedido.Size = New System.Drawing.Size(118, 27)
        Me.btnVerPedido.TabIndex = 142
        Me.btnVerPedido.TabStop = False
        Me.btnVerPedido.Text = "Filtrar"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 121)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(941, 485)
        Me.TabControl1.TabIndex = 145
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TablaArt)
        Me.TabPage1.Controls.Add(Me.Panel4)
        Me.TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(933, 459)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Entradas"
        Me.TabPage1.UseVisualStyleBackColor = True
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
        Me.TablaArt.Location = New System.Drawing.Point(3, 3)
        Me.TablaArt.MultiSelect = False
        Me.TablaArt.Name = "TablaArt"
        Me.TablaArt.Size = New System.Drawing.Size(927, 395)
        Me.TablaArt.TabIndex = 145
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
        Me.ColumnHeader8.Width = 280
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
        Me.Panel4.Location = New System.Drawing.Point(3, 398)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(927, 58)
        Me.Panel4.TabIndex = 146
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
        Me.Label19.Size = New System.Drawing.Size(70, 16)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Total Imp.:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(442, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(75, 16)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Total Cant.:"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TablaArt2)
        Me.TabPage2.Controls.Add(Me.Panel6)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(933, 459)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Salidas"
        Me.TabPage2.UseVisualStyleBackColor = True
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
        Me.TablaArt2.Location = New System.Drawing.Point(3, 3)
        Me.TablaArt2.MultiSelect = False
        Me.TablaArt2.Name = "TablaArt2"
        Me.TablaArt2.Size = New System.Drawing.Size(927, 395)
        Me.TablaArt2.TabIndex = 145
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
        Me.ColumnHeader10.Width = 280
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
        Me.Panel6.Location = New System.Drawing.Point(3, 398)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(927, 58)
        Me.Panel6.TabIndex = 146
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
        Me.Label23.Size = New System.Drawing.Size(57, 13)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "Total Imp.:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(442, 18)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(62, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Total Cant.:"
        '
        'dlgEntradasSalidas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(941, 606)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "dlgEntradasSalidas"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Entradas y Salidas de Artículo"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.pTallasColores.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnVerAlbaran As System.Windows.Forms.Button
    Friend WithEvents dtDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents chFecha As System.Windows.Forms.CheckBox
    Friend WithEvents btnVerPedido As System.Windows.Forms.Button
    Friend WithEvents pTallasColores As System.Windows.Forms.Panel
    Friend WithEvents lbColor As System.Windows.Forms.Label
    Friend WithEvents lbTalla As System.Windows.Forms.Label
    Friend WithEvents lbNombre As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TablaArt As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cTalla As System.Windows.Forms.ColumnHeader
    Friend WithEvents cColor As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lbTotalImp As System.Windows.Forms.Label
    Friend WithEvents lbTotalCant As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TablaArt2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents lbTotalImp2 As System.Windows.Forms.Label
    Friend WithEvents lbTotalCant2 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label

End Class
