<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgCombinacionEscandallo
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
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgCombinacionEscandallo))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.gbCombinacion = New System.Windows.Forms.GroupBox()
        Me.txtPrecioUltimasCompras = New System.Windows.Forms.TextBox()
        Me.txtPrecioCosteMP = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnPrecioUltimasCompras = New System.Windows.Forms.Button()
        Me.lbPrecioCoste = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbPlantilla = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbTalla = New System.Windows.Forms.Label()
        Me.lbColor = New System.Windows.Forms.Label()
        Me.PanelFTUnica = New System.Windows.Forms.Panel()
        Me.dgEscandallo = New System.Windows.Forms.DataGridView()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.gbTotalesEscandallo = New System.Windows.Forms.GroupBox()
        Me.lbTotalPrecioCoste = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCodEscandallo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTipoEscandallo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cDescripcionEscandallo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPorcentajeEscandallo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cValorEscandallo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadEsc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSubtotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbCombinacion.SuspendLayout()
        Me.PanelFTUnica.SuspendLayout()
        CType(Me.dgEscandallo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbTotalesEscandallo.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbCombinacion
        '
        Me.gbCombinacion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbCombinacion.Controls.Add(Me.txtPrecioUltimasCompras)
        Me.gbCombinacion.Controls.Add(Me.txtPrecioCosteMP)
        Me.gbCombinacion.Controls.Add(Me.Label39)
        Me.gbCombinacion.Controls.Add(Me.Label3)
        Me.gbCombinacion.Controls.Add(Me.btnPrecioUltimasCompras)
        Me.gbCombinacion.Controls.Add(Me.lbPrecioCoste)
        Me.gbCombinacion.Controls.Add(Me.Label36)
        Me.gbCombinacion.Controls.Add(Me.Label2)
        Me.gbCombinacion.Controls.Add(Me.lbPlantilla)
        Me.gbCombinacion.Controls.Add(Me.Label1)
        Me.gbCombinacion.Controls.Add(Me.Label8)
        Me.gbCombinacion.Controls.Add(Me.lbTalla)
        Me.gbCombinacion.Controls.Add(Me.lbColor)
        Me.gbCombinacion.Controls.Add(Me.PanelFTUnica)
        Me.gbCombinacion.Location = New System.Drawing.Point(19, 16)
        Me.gbCombinacion.Name = "gbCombinacion"
        Me.gbCombinacion.Size = New System.Drawing.Size(741, 486)
        Me.gbCombinacion.TabIndex = 0
        Me.gbCombinacion.TabStop = False
        Me.gbCombinacion.Text = "Datos de la Combinación"
        '
        'txtPrecioUltimasCompras
        '
        Me.txtPrecioUltimasCompras.BackColor = System.Drawing.Color.White
        Me.txtPrecioUltimasCompras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecioUltimasCompras.Location = New System.Drawing.Point(434, 75)
        Me.txtPrecioUltimasCompras.MaxLength = 50
        Me.txtPrecioUltimasCompras.Name = "txtPrecioUltimasCompras"
        Me.txtPrecioUltimasCompras.Size = New System.Drawing.Size(84, 21)
        Me.txtPrecioUltimasCompras.TabIndex = 234
        Me.txtPrecioUltimasCompras.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPrecioCosteMP
        '
        Me.txtPrecioCosteMP.BackColor = System.Drawing.SystemColors.Info
        Me.txtPrecioCosteMP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecioCosteMP.Location = New System.Drawing.Point(623, 75)
        Me.txtPrecioCosteMP.MaxLength = 50
        Me.txtPrecioCosteMP.Name = "txtPrecioCosteMP"
        Me.txtPrecioCosteMP.ReadOnly = True
        Me.txtPrecioCosteMP.Size = New System.Drawing.Size(84, 21)
        Me.txtPrecioCosteMP.TabIndex = 236
        Me.txtPrecioCosteMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(538, 78)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(79, 13)
        Me.Label39.TabIndex = 237
        Me.Label39.Text = "Mat. Primas:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(309, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 13)
        Me.Label3.TabIndex = 235
        Me.Label3.Text = "Precio U. Compras:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnPrecioUltimasCompras
        '
        Me.btnPrecioUltimasCompras.Location = New System.Drawing.Point(555, 102)
        Me.btnPrecioUltimasCompras.Name = "btnPrecioUltimasCompras"
        Me.btnPrecioUltimasCompras.Size = New System.Drawing.Size(146, 21)
        Me.btnPrecioUltimasCompras.TabIndex = 233
        Me.btnPrecioUltimasCompras.Text = "Precio Ultms. Compras"
        Me.btnPrecioUltimasCompras.UseVisualStyleBackColor = True
        Me.btnPrecioUltimasCompras.Visible = False
        '
        'lbPrecioCoste
        '
        Me.lbPrecioCoste.BackColor = System.Drawing.SystemColors.Info
        Me.lbPrecioCoste.Location = New System.Drawing.Point(434, 102)
        Me.lbPrecioCoste.Name = "lbPrecioCoste"
        Me.lbPrecioCoste.ReadOnly = True
        Me.lbPrecioCoste.Size = New System.Drawing.Size(84, 21)
        Me.lbPrecioCoste.TabIndex = 232
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(312, 106)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(116, 13)
        Me.Label36.TabIndex = 231
        Me.Label36.Text = "Precio Coste Base:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 229
        Me.Label2.Text = "Escandallo:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbPlantilla
        '
        Me.lbPlantilla.BackColor = System.Drawing.SystemColors.Info
        Me.lbPlantilla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbPlantilla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPlantilla.Location = New System.Drawing.Point(84, 74)
        Me.lbPlantilla.Name = "lbPlantilla"
        Me.lbPlantilla.Size = New System.Drawing.Size(219, 21)
        Me.lbPlantilla.TabIndex = 228
        Me.lbPlantilla.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(35, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 227
        Me.Label1.Text = "Color:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(39, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 226
        Me.Label8.Text = "Talla:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTalla
        '
        Me.lbTalla.BackColor = System.Drawing.SystemColors.Info
        Me.lbTalla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTalla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTalla.Location = New System.Drawing.Point(84, 20)
        Me.lbTalla.Name = "lbTalla"
        Me.lbTalla.Size = New System.Drawing.Size(623, 21)
        Me.lbTalla.TabIndex = 224
        Me.lbTalla.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbColor
        '
        Me.lbColor.BackColor = System.Drawing.SystemColors.Info
        Me.lbColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbColor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbColor.Location = New System.Drawing.Point(84, 47)
        Me.lbColor.Name = "lbColor"
        Me.lbColor.Size = New System.Drawing.Size(623, 21)
        Me.lbColor.TabIndex = 225
        Me.lbColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelFTUnica
        '
        Me.PanelFTUnica.Controls.Add(Me.dgEscandallo)
        Me.PanelFTUnica.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelFTUnica.Location = New System.Drawing.Point(3, 129)
        Me.PanelFTUnica.Name = "PanelFTUnica"
        Me.PanelFTUnica.Size = New System.Drawing.Size(735, 354)
        Me.PanelFTUnica.TabIndex = 223
        '
        'dgEscandallo
        '
        Me.dgEscandallo.AllowDrop = True
        Me.dgEscandallo.AllowUserToAddRows = False
        Me.dgEscandallo.AllowUserToResizeRows = False
        Me.dgEscandallo.ColumnHeadersHeight = 21
        Me.dgEscandallo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgEscandallo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cCodEscandallo, Me.cTipoEscandallo, Me.cDescripcionEscandallo, Me.cPorcentajeEscandallo, Me.cValorEscandallo, Me.cCantidadEsc, Me.cSubtotal})
        Me.dgEscandallo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgEscandallo.Location = New System.Drawing.Point(0, 0)
        Me.dgEscandallo.Name = "dgEscandallo"
        Me.dgEscandallo.RowHeadersWidth = 43
        Me.dgEscandallo.Size = New System.Drawing.Size(735, 354)
        Me.dgEscandallo.TabIndex = 222
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(264, 564)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(104, 27)
        Me.btnAceptar.TabIndex = 3
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(374, 564)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(104, 27)
        Me.btnCancelar.TabIndex = 4
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbTotalesEscandallo
        '
        Me.gbTotalesEscandallo.Controls.Add(Me.lbTotalPrecioCoste)
        Me.gbTotalesEscandallo.Controls.Add(Me.Label38)
        Me.gbTotalesEscandallo.Location = New System.Drawing.Point(22, 508)
        Me.gbTotalesEscandallo.Name = "gbTotalesEscandallo"
        Me.gbTotalesEscandallo.Size = New System.Drawing.Size(741, 50)
        Me.gbTotalesEscandallo.TabIndex = 5
        Me.gbTotalesEscandallo.TabStop = False
        Me.gbTotalesEscandallo.Text = "Totales"
        '
        'lbTotalPrecioCoste
        '
        Me.lbTotalPrecioCoste.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalPrecioCoste.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalPrecioCoste.Location = New System.Drawing.Point(616, 16)
        Me.lbTotalPrecioCoste.Name = "lbTotalPrecioCoste"
        Me.lbTotalPrecioCoste.Size = New System.Drawing.Size(102, 19)
        Me.lbTotalPrecioCoste.TabIndex = 4
        Me.lbTotalPrecioCoste.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(496, 19)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(116, 13)
        Me.Label38.TabIndex = 3
        Me.Label38.Text = "Total Precio Coste:"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Cod."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.NullValue = "SI / NO"
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn2.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Descripción"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Valor"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 400
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "ValorCombo"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Subtotal"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'cCodEscandallo
        '
        Me.cCodEscandallo.HeaderText = "Cod."
        Me.cCodEscandallo.Name = "cCodEscandallo"
        Me.cCodEscandallo.ReadOnly = True
        Me.cCodEscandallo.Visible = False
        '
        'cTipoEscandallo
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.NullValue = "SI / NO"
        Me.cTipoEscandallo.DefaultCellStyle = DataGridViewCellStyle2
        Me.cTipoEscandallo.HeaderText = "Tipo"
        Me.cTipoEscandallo.Name = "cTipoEscandallo"
        Me.cTipoEscandallo.ReadOnly = True
        Me.cTipoEscandallo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cTipoEscandallo.Visible = False
        Me.cTipoEscandallo.Width = 120
        '
        'cDescripcionEscandallo
        '
        Me.cDescripcionEscandallo.HeaderText = "Descripción"
        Me.cDescripcionEscandallo.Name = "cDescripcionEscandallo"
        Me.cDescripcionEscandallo.ReadOnly = True
        Me.cDescripcionEscandallo.Width = 150
        '
        'cPorcentajeEscandallo
        '
        Me.cPorcentajeEscandallo.HeaderText = "Porc. (%)"
        Me.cPorcentajeEscandallo.Name = "cPorcentajeEscandallo"
        '
        'cValorEscandallo
        '
        Me.cValorEscandallo.HeaderText = "Valor"
        Me.cValorEscandallo.Name = "cValorEscandallo"
        '
        'cCantidadEsc
        '
        Me.cCantidadEsc.HeaderText = "Cantidad"
        Me.cCantidadEsc.Name = "cCantidadEsc"
        '
        'cSubtotal
        '
        Me.cSubtotal.HeaderText = "Subtotal"
        Me.cSubtotal.Name = "cSubtotal"
        Me.cSubtotal.ReadOnly = True
        '
        'dlgCombinacionEscandallo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(773, 600)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbTotalesEscandallo)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.gbCombinacion)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "dlgCombinacionEscandallo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Combinacion Ficha Técnica"
        Me.gbCombinacion.ResumeLayout(False)
        Me.gbCombinacion.PerformLayout()
        Me.PanelFTUnica.ResumeLayout(False)
        CType(Me.dgEscandallo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbTotalesEscandallo.ResumeLayout(False)
        Me.gbTotalesEscandallo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbCombinacion As System.Windows.Forms.GroupBox
    Friend WithEvents PanelFTUnica As System.Windows.Forms.Panel
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents lbTalla As System.Windows.Forms.Label
    Friend WithEvents lbColor As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbPlantilla As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dgEscandallo As System.Windows.Forms.DataGridView
    Friend WithEvents gbTotalesEscandallo As System.Windows.Forms.GroupBox
    Friend WithEvents lbTotalPrecioCoste As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents lbPrecioCoste As System.Windows.Forms.TextBox
    Friend WithEvents btnPrecioUltimasCompras As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtPrecioUltimasCompras As System.Windows.Forms.TextBox
    Friend WithEvents txtPrecioCosteMP As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cCodEscandallo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTipoEscandallo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDescripcionEscandallo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPorcentajeEscandallo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cValorEscandallo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadEsc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cSubtotal As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
