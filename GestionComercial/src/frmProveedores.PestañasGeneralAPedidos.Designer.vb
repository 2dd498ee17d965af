Partial Class frmProveedores
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProveedores))
        Dim ColumnHeader35 As System.Windows.Forms.ColumnHeader = New System.Windows.Forms.ColumnHeader()
        Dim ColumnHeader36 As System.Windows.Forms.ColumnHeader = New System.Windows.Forms.ColumnHeader()
        Dim ColumnHeader23 As System.Windows.Forms.ColumnHeader = New System.Windows.Forms.ColumnHeader()
        Dim ColumnHeader38 As System.Windows.Forms.ColumnHeader = New System.Windows.Forms.ColumnHeader()
        ColumnHeader35.Text = "Nº Pedido"
        ColumnHeader35.Width = 111
        ColumnHeader36.Text = "Base Imponible"
        ColumnHeader36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ColumnHeader36.Width = 112
        ColumnHeader23.Text = "Nº Albaran"
        ColumnHeader23.Width = 111
        ColumnHeader38.Text = "Base Imponible"
        ColumnHeader38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ColumnHeader38.Width = 112
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar, Me.btnEliminar, Me.ToolStripSeparator2, Me.btnBuscar, Me.ToolStripSeparator3, Me.btnImprimir, Me.btnImportar})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(990, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(23, 22)
        Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnNuevo
        '
        Me.btnNuevo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNuevo.Image = CType(resources.GetObject("btnNuevo.Image"), System.Drawing.Image)
        Me.btnNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(23, 22)
        Me.btnNuevo.ToolTipText = "Nuevo (F2)"
        '
        'btnModificar
        '
        Me.btnModificar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnModificar.Enabled = False
        Me.btnModificar.Image = CType(resources.GetObject("btnModificar.Image"), System.Drawing.Image)
        Me.btnModificar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(23, 22)
        Me.btnModificar.Tag = ""
        Me.btnModificar.ToolTipText = "Modificar (F3)"
        '
        'btnGuardar
        '
        Me.btnGuardar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnGuardar.Enabled = False
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(23, 22)
        Me.btnGuardar.ToolTipText = "Guardar (F4)"
        '
        'btnCancelar
        '
        Me.btnCancelar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCancelar.Enabled = False
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(23, 22)
        Me.btnCancelar.ToolTipText = "Cancela los cambios realizados y vuelve al estado inicial (ESC)"
        '
        'btnEliminar
        '
        Me.btnEliminar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEliminar.Enabled = False
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(23, 22)
        Me.btnEliminar.ToolTipText = "Eliminar (F5)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'btnBuscar
        '
        Me.btnBuscar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(23, 22)
        Me.btnBuscar.ToolTipText = "Buscar (F6)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'btnImprimir
        '
        Me.btnImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimir.ToolTipText = "Imprimir (F7)"
        '
        'btnImportar
        '
        Me.btnImportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImportar.Image = CType(resources.GetObject("btnImportar.Image"), System.Drawing.Image)
        Me.btnImportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImportar.Name = "btnImportar"
        Me.btnImportar.Size = New System.Drawing.Size(23, 22)
        Me.btnImportar.ToolTipText = "Importar"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(25, 13)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(78, 15)
        Me.Label13.TabIndex = 160
        Me.Label13.Text = "Proveedor:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbProveedor
        '
        Me.lbProveedor.BackColor = System.Drawing.SystemColors.Info
        Me.lbProveedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbProveedor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProveedor.Location = New System.Drawing.Point(175, 10)
        Me.lbProveedor.Name = "lbProveedor"
        Me.lbProveedor.Size = New System.Drawing.Size(514, 21)
        Me.lbProveedor.TabIndex = 159
        Me.lbProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbNProveedor
        '
        Me.lbNProveedor.BackColor = System.Drawing.SystemColors.Info
        Me.lbNProveedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNProveedor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNProveedor.Location = New System.Drawing.Point(109, 10)
        Me.lbNProveedor.Name = "lbNProveedor"
        Me.lbNProveedor.Size = New System.Drawing.Size(60, 21)
        Me.lbNProveedor.TabIndex = 158
        Me.lbNProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSiguiente
        '
        Me.btnSiguiente.Enabled = False
        Me.btnSiguiente.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSiguiente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSiguiente.Image = CType(resources.GetObject("btnSiguiente.Image"), System.Drawing.Image)
        Me.btnSiguiente.Location = New System.Drawing.Point(728, 11)
        Me.btnSiguiente.Name = "btnSiguiente"
        Me.btnSiguiente.Size = New System.Drawing.Size(30, 20)
        Me.btnSiguiente.TabIndex = 162
        '
        'btnAnterior
        '
        Me.btnAnterior.Enabled = False
        Me.btnAnterior.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnterior.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnAnterior.Image = CType(resources.GetObject("btnAnterior.Image"), System.Drawing.Image)
        Me.btnAnterior.Location = New System.Drawing.Point(695, 11)
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.Size = New System.Drawing.Size(30, 20)
        Me.btnAnterior.TabIndex = 161
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(0, 73)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(990, 546)
        Me.TabControl1.TabIndex = 163
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(965, 520)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pEDI)
        Me.GroupBox1.Controls.Add(Me.btnTiposOperaciones)
        Me.GroupBox1.Controls.Add(Me.cbTipoOperacion)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.cbTipoRetencion)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.txtCodigo)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.btnTiposGastos)
        Me.GroupBox1.Controls.Add(Me.cbTipoGasto)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.txtTelefono2)
        Me.GroupBox1.Controls.Add(Me.txtWeb)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.cbTipoIVA)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.dtFechaAlta)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.txtCodContable)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtNIF)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtEMail)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtTelefono)
        Me.GroupBox1.Controls.Add(Me.txtPais)
        Me.GroupBox1.Controls.Add(Me.txtProvincia)
        Me.GroupBox1.Controls.Add(Me.txtPoblacion)
        Me.GroupBox1.Controls.Add(Me.txtNombre)
        Me.GroupBox1.Controls.Add(Me.txtDireccion)
        Me.GroupBox1.Controls.Add(Me.txtFax)
        Me.GroupBox1.Controls.Add(Me.txtCPostal)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtObservaciones)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(965, 418)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'pEDI
        '
        Me.pEDI.Controls.Add(Me.txtGLN)
        Me.pEDI.Controls.Add(Me.Label102)
        Me.pEDI.Location = New System.Drawing.Point(199, 34)
        Me.pEDI.Name = "pEDI"
        Me.pEDI.Size = New System.Drawing.Size(247, 30)
        Me.pEDI.TabIndex = 283
        '
        'txtGLN
        '
        Me.txtGLN.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGLN.Location = New System.Drawing.Point(80, 7)
        Me.txtGLN.MaxLength = 13
        Me.txtGLN.Name = "txtGLN"
        Me.txtGLN.Size = New System.Drawing.Size(133, 21)
        Me.txtGLN.TabIndex = 279
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(4, 11)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(70, 13)
        Me.Label102.TabIndex = 280
        Me.Label102.Text = "GLN (EDI):"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnTiposOperaciones
        '
        Me.btnTiposOperaciones.BackColor = System.Drawing.Color.White
        Me.btnTiposOperaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTiposOperaciones.Image = CType(resources.GetObject("btnTiposOperaciones.Image"), System.Drawing.Image)
        Me.btnTiposOperaciones.Location = New System.Drawing.Point(760, 234)
        Me.btnTiposOperaciones.Name = "btnTiposOperaciones"
        Me.btnTiposOperaciones.Size = New System.Drawing.Size(27, 21)
        Me.btnTiposOperaciones.TabIndex = 206
        Me.ToolTip1.SetToolTip(Me.btnTiposOperaciones, "Crear Representantes")
        Me.btnTiposOperaciones.UseVisualStyleBackColor = False
        '
        'cbTipoOperacion
        '
        Me.cbTipoOperacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoOperacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoOperacion.Location = New System.Drawing.Point(452, 234)
        Me.cbTipoOperacion.Name = "cbTipoOperacion"
        Me.cbTipoOperacion.Size = New System.Drawing.Size(302, 21)
        Me.cbTipoOperacion.TabIndex = 204
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(335, 236)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(114, 15)
        Me.Label25.TabIndex = 205
        Me.Label25.Text = "Tipo Operación :"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbTipoRetencion
        '
        Me.cbTipoRetencion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoRetencion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoRetencion.Location = New System.Drawing.Point(452, 282)
        Me.cbTipoRetencion.Name = "cbTipoRetencion"
        Me.cbTipoRetencion.Size = New System.Drawing.Size(200, 21)
        Me.cbTipoRetencion.TabIndex = 202
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(332, 287)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(114, 13)
        Me.Label18.TabIndex = 203
        Me.Label18.Text = "Tipo de Retención:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCodigo
        '
        Me.txtCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(105, 14)
        Me.txtCodigo.MaxLength = 15
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(60, 21)
        Me.txtCodigo.TabIndex = 0
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(45, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 15)
        Me.Label14.TabIndex = 127
        Me.Label14.Text = "Código:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnTiposGastos
        '
        Me.btnTiposGastos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTiposGastos.Image = CType(resources.GetObject("btnTiposGastos.Image"), System.Drawing.Image)
        Me.btnTiposGastos.Location = New System.Drawing.Point(760, 258)
        Me.btnTiposGastos.Name = "btnTiposGastos"
        Me.btnTiposGastos.Size = New System.Drawing.Size(27, 21)
        Me.btnTiposGastos.TabIndex = 201
        Me.btnTiposGastos.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnTiposGastos, "Agregar tipo de gasto")
        '
        'cbTipoGasto
        '
        Me.cbTipoGasto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoGasto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoGasto.Location = New System.Drawing.Point(452, 258)
        Me.cbTipoGasto.Name = "cbTipoGasto"
        Me.cbTipoGasto.Size = New System.Drawing.Size(302, 21)
        Me.cbTipoGasto.TabIndex = 199
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(357, 261)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(89, 13)
        Me.Label16.TabIndex = 200
        Me.Label16.Text = "Tipo de gasto:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTelefono2
        '
        Me.txtTelefono2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefono2.Location = New System.Drawing.Point(243, 162)
        Me.txtTelefono2.MaxLength = 20
        Me.txtTelefono2.Name = "txtTelefono2"
        Me.txtTelefono2.Size = New System.Drawing.Size(130, 21)
        Me.txtTelefono2.TabIndex = 8
        '
        'txtWeb
        '
        Me.txtWeb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWeb.Location = New System.Drawing.Point(105, 186)
        Me.txtWeb.MaxLength = 50
        Me.txtWeb.Name = "txtWeb"
        Me.txtWeb.Size = New System.Drawing.Size(381, 21)
        Me.txtWeb.TabIndex = 10
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(42, 189)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(60, 15)
        Me.Label20.TabIndex = 164
        Me.Label20.Text = "Web:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbTipoIVA
        '
        Me.cbTipoIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoIVA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoIVA.Location = New System.Drawing.Point(105, 282)
        Me.cbTipoIVA.Name = "cbTipoIVA"
        Me.cbTipoIVA.Size = New System.Drawing.Size(198, 21)
        Me.cbTipoIVA.TabIndex = 14
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(21, 285)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(81, 15)
        Me.Label15.TabIndex = 161
        Me.Label15.Text = "Tipo de IVA:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtFechaAlta
        '
        Me.dtFechaAlta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaAlta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaAlta.Location = New System.Drawing.Point(105, 234)
        Me.dtFechaAlta.Name = "dtFechaAlta"
        Me.dtFechaAlta.Size = New System.Drawing.Size(96, 21)
        Me.dtFechaAlta.TabIndex = 12
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(9, 237)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(93, 15)
        Me.Label21.TabIndex = 159
        Me.Label21.Text = "Fecha de Alta:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCodContable
        '
        Me.txtCodContable.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodContable.Location = New System.Drawing.Point(105, 258)
        Me.txtCodContable.MaxLength = 12
        Me.txtCodContable.Name = "txtCodContable"
        Me.txtCodContable.Size = New System.Drawing.Size(132, 21)
        Me.txtCodContable.TabIndex = 13
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 260)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(97, 15)
        Me.Label12.TabIndex = 152
        Me.Label12.Text = "Cód. Contable:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNIF
        '
        Me.txtNIF.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNIF.Location = New System.Drawing.Point(105, 41)
        Me.txtNIF.MaxLength = 15
        Me.txtNIF.Name = "txtNIF"
        Me.txtNIF.Size = New System.Drawing.Size(90, 21)
        Me.txtNIF.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(21, 45)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 15)
        Me.Label11.TabIndex = 150
        Me.Label11.Text = "N.I.F./C.I.F.:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEMail
        '
        Me.txtEMail.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEMail.Location = New System.Drawing.Point(105, 210)
        Me.txtEMail.MaxLength = 50
        Me.txtEMail.Name = "txtEMail"
        Me.txtEMail.Size = New System.Drawing.Size(381, 21)
        Me.txtEMail.TabIndex = 11
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(41, 213)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 15)
        Me.Label10.TabIndex = 148
        Me.Label10.Text = "E-Mail:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTelefono
        '
        Me.txtTelefono.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefono.Location = New System.Drawing.Point(105, 162)
        Me.txtTelefono.MaxLength = 20
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(130, 21)
        Me.txtTelefono.TabIndex = 7
        '
        'txtPais
        '
        Me.txtPais.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPais.Location = New System.Drawing.Point(582, 138)
        Me.txtPais.MaxLength = 30
        Me.txtPais.Name = "txtPais"
        Me.txtPais.Size = New System.Drawing.Size(282, 21)
        Me.txtPais.TabIndex = 6
        '
        'txtProvincia
        '
        Me.txtProvincia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvincia.Location = New System.Drawing.Point(105, 138)
        Me.txtProvincia.MaxLength = 50
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.Size = New System.Drawing.Size(380, 21)
        Me.txtProvincia.TabIndex = 5
        '
        'txtPoblacion
        '
        Me.txtPoblacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoblacion.Location = New System.Drawing.Point(258, 114)
        Me.txtPoblacion.MaxLength = 50
        Me.txtPoblacion.Name = "txtPoblacion"
        Me.txtPoblacion.Size = New System.Drawing.Size(607, 21)
        Me.txtPoblacion.TabIndex = 4
        '
        'txtNombre
        '
        Me.txtNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Location = New System.Drawing.Point(105, 66)
        Me.txtNombre.MaxLength = 50
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(760, 21)
        Me.txtNombre.TabIndex = 1
        '
        'txtDireccion
        '
        Me.txtDireccion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDireccion.Location = New System.Drawing.Point(105, 90)
        Me.txtDireccion.MaxLength = 50
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(760, 21)
        Me.txtDireccion.TabIndex = 2
        '
        'txtFax
        '
        Me.txtFax.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.Location = New System.Drawing.Point(582, 162)
        Me.txtFax.MaxLength = 20
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(132, 21)
        Me.txtFax.TabIndex = 9
        '
        'txtCPostal
        '
        Me.txtCPostal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCPostal.Location = New System.Drawing.Point(105, 114)
        Me.txtCPostal.MaxLength = 10
        Me.txtCPostal.Name = "txtCPostal"
        Me.txtCPostal.Size = New System.Drawing.Size(65, 21)
        Me.txtCPostal.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(177, 117)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 15)
        Me.Label9.TabIndex = 133
        Me.Label9.Text = "Población:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(543, 165)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 15)
        Me.Label8.TabIndex = 132
        Me.Label8.Text = "Fax:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(31, 165)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 15)
        Me.Label7.TabIndex = 131
        Me.Label7.Text = "Teléfono:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Location = New System.Drawing.Point(105, 306)
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservaciones.Size = New System.Drawing.Size(760, 48)
        Me.txtObservaciones.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 309)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 15)
        Me.Label6.TabIndex = 129
        Me.Label6.Text = "Observaciones:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(537, 141)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 15)
        Me.Label5.TabIndex = 128
        Me.Label5.Text = "País:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(26, 141)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 15)
        Me.Label4.TabIndex = 127
        Me.Label4.Text = "Provincia:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(31, 117)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 15)
        Me.Label3.TabIndex = 126
        Me.Label3.Text = "C. Postal:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(26, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 15)
        Me.Label2.TabIndex = 125
        Me.Label2.Text = "Dirección:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(46, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 15)
        Me.Label1.TabIndex = 124
        Me.Label1.Text = "Nombre:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.GroupBox8)
        Me.Panel3.Controls.Add(Me.GroupBox3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 418)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(965, 102)
        Me.Panel3.TabIndex = 129
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.chMostrarObservacionesFacturas)
        Me.GroupBox8.Controls.Add(Me.txtObservacionesFacturas)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox8.Location = New System.Drawing.Point(489, 0)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(476, 102)
        Me.GroupBox8.TabIndex = 3
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Observaciones para facturas"
        '
        'chMostrarObservacionesFacturas
        '
        Me.chMostrarObservacionesFacturas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chMostrarObservacionesFacturas.Location = New System.Drawing.Point(15, 81)
        Me.chMostrarObservacionesFacturas.Name = "chMostrarObservacionesFacturas"
        Me.chMostrarObservacionesFacturas.Size = New System.Drawing.Size(228, 18)
        Me.chMostrarObservacionesFacturas.TabIndex = 1
        Me.chMostrarObservacionesFacturas.Text = "Mostrar Observaciones al facturar"
        '
        'txtObservacionesFacturas
        '
        Me.txtObservacionesFacturas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacionesFacturas.Location = New System.Drawing.Point(15, 24)
        Me.txtObservacionesFacturas.Multiline = True
        Me.txtObservacionesFacturas.Name = "txtObservacionesFacturas"
        Me.txtObservacionesFacturas.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservacionesFacturas.Size = New System.Drawing.Size(459, 51)
        Me.txtObservacionesFacturas.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chMostrarObservacionesAlbaranes)
        Me.GroupBox3.Controls.Add(Me.txtObservacionesAlbaranes)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(489, 102)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Observaciones para albaranes"
        '
        'chMostrarObservacionesAlbaranes
        '
        Me.chMostrarObservacionesAlbaranes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chMostrarObservacionesAlbaranes.Location = New System.Drawing.Point(15, 81)
        Me.chMostrarObservacionesAlbaranes.Name = "chMostrarObservacionesAlbaranes"
        Me.chMostrarObservacionesAlbaranes.Size = New System.Drawing.Size(255, 18)
        Me.chMostrarObservacionesAlbaranes.TabIndex = 1
        Me.chMostrarObservacionesAlbaranes.Text = "Mostrar Observaciones al crear albaran"
        '
        'txtObservacionesAlbaranes
        '
        Me.txtObservacionesAlbaranes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacionesAlbaranes.Location = New System.Drawing.Point(15, 24)
        Me.txtObservacionesAlbaranes.Multiline = True
        Me.txtObservacionesAlbaranes.Name = "txtObservacionesAlbaranes"
        Me.txtObservacionesAlbaranes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservacionesAlbaranes.Size = New System.Drawing.Size(459, 51)
        Me.txtObservacionesAlbaranes.TabIndex = 0
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.TabPage5.Controls.Add(Me.GroupBox5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(969, 524)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Datos Financieros"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.btnCuentas)
        Me.GroupBox5.Controls.Add(Me.cbCuentas)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.cbFormaPago)
        Me.GroupBox5.Controls.Add(Me.cbMesNoPago)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.Controls.Add(Me.txtDiaPago3)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.txtDiaPago2)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.txtDiaPago1)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.btnFPago)
        Me.GroupBox5.Controls.Add(Me.lbNFPago)
        Me.GroupBox5.Controls.Add(Me.btnBuscarFPago)
        Me.GroupBox5.Controls.Add(Me.lbFPago)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(754, 110)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        '
        'btnCuentas
        '
        Me.btnCuentas.BackColor = System.Drawing.Color.White
        Me.btnCuentas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCuentas.Image = CType(resources.GetObject("btnCuentas.Image"), System.Drawing.Image)
        Me.btnCuentas.Location = New System.Drawing.Point(681, 75)
        Me.btnCuentas.Name = "btnCuentas"
        Me.btnCuentas.Size = New System.Drawing.Size(27, 21)
        Me.btnCuentas.TabIndex = 166
        Me.ToolTip1.SetToolTip(Me.btnCuentas, "Crear cuentas bancarias")
        Me.btnCuentas.UseVisualStyleBackColor = False
        '
        'cbCuentas
        '
        Me.cbCuentas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCuentas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCuentas.Items.AddRange(New Object() {"Contado", "Forma de Pago"})
        Me.cbCuentas.Location = New System.Drawing.Point(117, 75)
        Me.cbCuentas.Name = "cbCuentas"
        Me.cbCuentas.Size = New System.Drawing.Size(561, 21)
        Me.cbCuentas.TabIndex = 5
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(9, 78)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(104, 15)
        Me.Label17.TabIndex = 163
        Me.Label17.Text = "Cuenta de pago:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbFormaPago
        '
        Me.cbFormaPago.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFormaPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFormaPago.Items.AddRange(New Object() {"Contado", "Forma de Pago"})
        Me.cbFormaPago.Location = New System.Drawing.Point(116, 20)
        Me.cbFormaPago.Name = "cbFormaPago"
        Me.cbFormaPago.Size = New System.Drawing.Size(144, 21)
        Me.cbFormaPago.TabIndex = 0
        '
        'cbMesNoPago
        '
        Me.cbMesNoPago.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMesNoPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMesNoPago.Items.AddRange(New Object() {"<NINGUNO>", "Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"})
        Me.cbMesNoPago.Location = New System.Drawing.Point(434, 48)
        Me.cbMesNoPago.Name = "cbMesNoPago"
        Me.cbMesNoPago.Size = New System.Drawing.Size(128, 21)
        Me.cbMesNoPago.TabIndex = 4
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(318, 51)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(110, 15)
        Me.Label30.TabIndex = 162
        Me.Label30.Text = "Mes de no pago:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDiaPago3
        '
        Me.txtDiaPago3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiaPago3.Location = New System.Drawing.Point(270, 48)
        Me.txtDiaPago3.MaxLength = 6
        Me.txtDiaPago3.Name = "txtDiaPago3"
        Me.txtDiaPago3.Size = New System.Drawing.Size(36, 21)
        Me.txtDiaPago3.TabIndex = 3
        Me.txtDiaPago3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(243, 51)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(24, 15)
        Me.Label29.TabIndex = 160
        Me.Label29.Text = "3º:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDiaPago2
        '
        Me.txtDiaPago2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiaPago2.Location = New System.Drawing.Point(192, 48)
        Me.txtDiaPago2.MaxLength = 6
        Me.txtDiaPago2.Name = "txtDiaPago2"
        Me.txtDiaPago2.Size = New System.Drawing.Size(39, 21)
        Me.txtDiaPago2.TabIndex = 2
        Me.txtDiaPago2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(165, 51)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(24, 15)
        Me.Label28.TabIndex = 158
        Me.Label28.Text = "2º:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDiaPago1
        '
        Me.txtDiaPago1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiaPago1.Location = New System.Drawing.Point(117, 48)
        Me.txtDiaPago1.MaxLength = 6
        Me.txtDiaPago1.Name = "txtDiaPago1"
        Me.txtDiaPago1.Size = New System.Drawing.Size(39, 21)
        Me.txtDiaPago1.TabIndex = 1
        Me.txtDiaPago1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(9, 51)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(104, 15)
        Me.Label27.TabIndex = 156
        Me.Label27.Text = "Días de pago 1º:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(17, 24)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(95, 15)
        Me.Label23.TabIndex = 155
        Me.Label23.Text = "Forma de pago:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnFPago
        '
        Me.btnFPago.BackColor = System.Drawing.Color.White
        Me.btnFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFPago.Image = CType(resources.GetObject("btnFPago.Image"), System.Drawing.Image)
        Me.btnFPago.Location = New System.Drawing.Point(712, 20)
        Me.btnFPago.Name = "btnFPago"
        Me.btnFPago.Size = New System.Drawing.Size(27, 21)
        Me.btnFPago.TabIndex = 154
        Me.ToolTip1.SetToolTip(Me.btnFPago, "Crear formas de pago")
        Me.btnFPago.UseVisualStyleBackColor = False
        '
        'lbNFPago
        '
        Me.lbNFPago.BackColor = System.Drawing.SystemColors.Info
        Me.lbNFPago.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNFPago.Location = New System.Drawing.Point(270, 20)
        Me.lbNFPago.Name = "lbNFPago"
        Me.lbNFPago.Size = New System.Drawing.Size(36, 21)
        Me.lbNFPago.TabIndex = 153
        Me.lbNFPago.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarFPago
        '
        Me.btnBuscarFPago.BackColor = System.Drawing.Color.White
        Me.btnBuscarFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarFPago.Image = CType(resources.GetObject("btnBuscarFPago.Image"), System.Drawing.Image)
        Me.btnBuscarFPago.Location = New System.Drawing.Point(680, 20)
        Me.btnBuscarFPago.Name = "btnBuscarFPago"
        Me.btnBuscarFPago.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarFPago.TabIndex = 151
        Me.ToolTip1.SetToolTip(Me.btnBuscarFPago, "Buscar Formas de Pago")
        Me.btnBuscarFPago.UseVisualStyleBackColor = False
        '
        'lbFPago
        '
        Me.lbFPago.BackColor = System.Drawing.SystemColors.Info
        Me.lbFPago.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFPago.Location = New System.Drawing.Point(316, 20)
        Me.lbFPago.Name = "lbFPago"
        Me.lbFPago.Size = New System.Drawing.Size(360, 21)
        Me.lbFPago.TabIndex = 152
        Me.lbFPago.Text = "<NINGUNA>"
        Me.lbFPago.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.Tabla1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(969, 524)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Contactos"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Tabla1
        '
        Me.Tabla1.Controls.Add(Me.ListaContactos)
        Me.Tabla1.Controls.Add(Me.Panel4)
        Me.Tabla1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla1.Location = New System.Drawing.Point(0, 0)
        Me.Tabla1.Name = "Tabla1"
        Me.Tabla1.Size = New System.Drawing.Size(969, 524)
        Me.Tabla1.TabIndex = 7
        Me.Tabla1.TabStop = False
        Me.Tabla1.Text = "Lista de contactos"
        '
        'ListaContactos
        '
        Me.ListaContactos.BackColor = System.Drawing.Color.White
        Me.ListaContactos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListaContactos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader24, Me.ColumnHeader26, Me.ColumnHeader33, Me.ColumnHeader34})
        Me.ListaContactos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListaContactos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaContactos.FullRowSelect = True
        Me.ListaContactos.GridLines = True
        Me.ListaContactos.HideSelection = False
        Me.ListaContactos.Location = New System.Drawing.Point(3, 17)
        Me.ListaContactos.Name = "ListaContactos"
        Me.ListaContactos.Size = New System.Drawing.Size(914, 504)
        Me.ListaContactos.TabIndex = 4
        Me.ListaContactos.UseCompatibleStateImageBehavior = False
        Me.ListaContactos.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ">"
        Me.ColumnHeader1.Width = 32
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Nombre"
        Me.ColumnHeader2.Width = 220
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "Cargo"
        Me.ColumnHeader24.Width = 163
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "Teléfonos"
        Me.ColumnHeader26.Width = 171
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "Fax"
        Me.ColumnHeader33.Width = 136
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "E-Mail"
        Me.ColumnHeader34.Width = 188
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnModificarContacto)
        Me.Panel4.Controls.Add(Me.btnEliminarContacto)
        Me.Panel4.Controls.Add(Me.btnAñadirContacto)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(917, 17)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(49, 504)
        Me.Panel4.TabIndex = 13
        '
        'btnModificarContacto
        '
        Me.btnModificarContacto.BackColor = System.Drawing.Color.White
        Me.btnModificarContacto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarContacto.Image = CType(resources.GetObject("btnModificarContacto.Image"), System.Drawing.Image)
        Me.btnModificarContacto.Location = New System.Drawing.Point(5, 5)
        Me.btnModificarContacto.Name = "btnModificarContacto"
        Me.btnModificarContacto.Size = New System.Drawing.Size(27, 21)
        Me.btnModificarContacto.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.btnModificarContacto, "Modificar contacto")
        Me.btnModificarContacto.UseVisualStyleBackColor = False
        '
        'btnEliminarContacto
        '
        Me.btnEliminarContacto.BackColor = System.Drawing.Color.White
        Me.btnEliminarContacto.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarContacto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarContacto.Image = CType(resources.GetObject("btnEliminarContacto.Image"), System.Drawing.Image)
        Me.btnEliminarContacto.Location = New System.Drawing.Point(5, 54)
        Me.btnEliminarContacto.Name = "btnEliminarContacto"
        Me.btnEliminarContacto.Size = New System.Drawing.Size(27, 21)
        Me.btnEliminarContacto.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.btnEliminarContacto, "Eliminar contactos")
        Me.btnEliminarContacto.UseVisualStyleBackColor = False
        '
        'btnAñadirContacto
        '
        Me.btnAñadirContacto.BackColor = System.Drawing.Color.White
        Me.btnAñadirContacto.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirContacto.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirContacto.Image = CType(resources.GetObject("btnAñadirContacto.Image"), System.Drawing.Image)
        Me.btnAñadirContacto.Location = New System.Drawing.Point(5, 30)
        Me.btnAñadirContacto.Name = "btnAñadirContacto"
        Me.btnAñadirContacto.Size = New System.Drawing.Size(27, 21)
        Me.btnAñadirContacto.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.btnAñadirContacto, "Añadir contacto")
        Me.btnAñadirContacto.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(969, 524)
        Me.TabPage2.TabIndex = 5
        Me.TabPage2.Text = "Pedidos Ent."
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TablaPedidos)
        Me.GroupBox7.Controls.Add(Me.Panel7)
        Me.GroupBox7.Controls.Add(Me.Panel8)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox7.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(969, 524)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Listado de Pedidos al Proveedor"
        '
        'TablaPedidos
        '
        Me.TablaPedidos.BackColor = System.Drawing.Color.White
        Me.TablaPedidos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {ColumnHeader35, Me.ColumnHeader22, ColumnHeader36, Me.ColumnHeader25, Me.ColumnHeader27})
        Me.TablaPedidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaPedidos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaPedidos.FullRowSelect = True
        Me.TablaPedidos.GridLines = True
        Me.TablaPedidos.HideSelection = False
        Me.TablaPedidos.Location = New System.Drawing.Point(3, 92)
        Me.TablaPedidos.MultiSelect = False
        Me.TablaPedidos.Name = "TablaPedidos"
        Me.TablaPedidos.Size = New System.Drawing.Size(963, 392)
        Me.TablaPedidos.TabIndex = 1
        Me.TablaPedidos.UseCompatibleStateImageBehavior = False
        Me.TablaPedidos.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Fecha"
        Me.ColumnHeader22.Width = 83
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "Total"
        Me.ColumnHeader25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader25.Width = 111
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "Estado"
        Me.ColumnHeader27.Width = 154
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.lbPedidosBaseImp)
        Me.Panel7.Controls.Add(Me.Label62)
        Me.Panel7.Controls.Add(Me.Label63)
        Me.Panel7.Controls.Add(Me.lbPedidosTotal)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(3, 484)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(963, 37)
        Me.Panel7.TabIndex = 2
        '
        'lbPedidosBaseImp
        '
        Me.lbPedidosBaseImp.BackColor = System.Drawing.SystemColors.Info
        Me.lbPedidosBaseImp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbPedidosBaseImp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPedidosBaseImp.Location = New System.Drawing.Point(332, 8)
        Me.lbPedidosBaseImp.Name = "lbPedidosBaseImp"
        Me.lbPedidosBaseImp.Size = New System.Drawing.Size(81, 21)
        Me.lbPedidosBaseImp.TabIndex = 138
        Me.lbPedidosBaseImp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(193, 12)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(133, 13)
        Me.Label62.TabIndex = 137
        Me.Label62.Text = "Base Imponible Total:"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(426, 12)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(90, 13)
        Me.Label63.TabIndex = 139
        Me.Label63.Text = "Importe Total:"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbPedidosTotal
        '
        Me.lbPedidosTotal.BackColor = System.Drawing.SystemColors.Info
        Me.lbPedidosTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbPedidosTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPedidosTotal.Location = New System.Drawing.Point(522, 8)
        Me.lbPedidosTotal.Name = "lbPedidosTotal"
        Me.lbPedidosTotal.Size = New System.Drawing.Size(84, 21)
        Me.lbPedidosTotal.TabIndex = 140
        Me.lbPedidosTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.PanelPedidosFechas)
        Me.Panel8.Controls.Add(Me.ckPedidosArchivados)
        Me.Panel8.Controls.Add(Me.ckPedidosServidos)
        Me.Panel8.Controls.Add(Me.btnVerPedido)
        Me.Panel8.Controls.Add(Me.ckPedidosFechas)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(3, 17)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(963, 75)
        Me.Panel8.TabIndex = 0
        '
        'PanelPedidosFechas
        '
        Me.PanelPedidosFechas.Controls.Add(Me.dtFinPedidos)
        Me.PanelPedidosFechas.Controls.Add(Me.Label65)
        Me.PanelPedidosFechas.Controls.Add(Me.Label66)
        Me.PanelPedidosFechas.Controls.Add(Me.dtInicioPedidos)
        Me.PanelPedidosFechas.Location = New System.Drawing.Point(106, 3)
        Me.PanelPedidosFechas.Name = "PanelPedidosFechas"
        Me.PanelPedidosFechas.Size = New System.Drawing.Size(373, 25)
        Me.PanelPedidosFechas.TabIndex = 1
        Me.PanelPedidosFechas.Visible = False
        '
        'dtFinPedidos
        '
        Me.dtFinPedidos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFinPedidos.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFinPedidos.Location = New System.Drawing.Point(226, 3)
        Me.dtFinPedidos.Name = "dtFinPedidos"
        Me.dtFinPedidos.Size = New System.Drawing.Size(93, 21)
        Me.dtFinPedidos.TabIndex = 1
        '
        'Label65
        '
        Me.Label65.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(172, 8)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(48, 12)
        Me.Label65.TabIndex = 136
        Me.Label65.Text = "Hasta:"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label66
        '
        Me.Label66.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(5, 8)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(60, 12)
        Me.Label66.TabIndex = 135
        Me.Label66.Text = "Desde:"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtInicioPedidos
        '
        Me.dtInicioPedidos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtInicioPedidos.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtInicioPedidos.Location = New System.Drawing.Point(71, 2)
        Me.dtInicioPedidos.Name = "dtInicioPedidos"
        Me.dtInicioPedidos.Size = New System.Drawing.Size(93, 21)
        Me.dtInicioPedidos.TabIndex = 0
        '
        'ckPedidosArchivados
        '
        Me.ckPedidosArchivados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckPedidosArchivados.Location = New System.Drawing.Point(9, 52)
        Me.ckPedidosArchivados.Name = "ckPedidosArchivados"
        Me.ckPedidosArchivados.Size = New System.Drawing.Size(224, 18)
        Me.ckPedidosArchivados.TabIndex = 3
        Me.ckPedidosArchivados.Text = "Mostrar Pedidos Archivados"
        '
        'ckPedidosServidos
        '
        Me.ckPedidosServidos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckPedidosServidos.Location = New System.Drawing.Point(9, 31)
        Me.ckPedidosServidos.Name = "ckPedidosServidos"
        Me.ckPedidosServidos.Size = New System.Drawing.Size(224, 18)
        Me.ckPedidosServidos.TabIndex = 2
        Me.ckPedidosServidos.Text = "Mostrar Pedidos Servidos"
        '
        'btnVerPedido
        '
        Me.btnVerPedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerPedido.Image = CType(resources.GetObject("btnVerPedido.Image"), System.Drawing.Image)
        Me.btnVerPedido.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerPedido.Location = New System.Drawing.Point(433, 42)
        Me.btnVerPedido.Name = "btnVerPedido"
        Me.btnVerPedido.Size = New System.Drawing.Size(99, 27)
        Me.btnVerPedido.TabIndex = 4
        Me.btnVerPedido.TabStop = False
        Me.btnVerPedido.Text = "Ver Pedido"
        Me.btnVerPedido.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckPedidosFechas
        '
        Me.ckPedidosFechas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckPedidosFechas.Location = New System.Drawing.Point(9, 10)
        Me.ckPedidosFechas.Name = "ckPedidosFechas"
        Me.ckPedidosFechas.Size = New System.Drawing.Size(72, 18)
        Me.ckPedidosFechas.TabIndex = 0
        Me.ckPedidosFechas.Text = "Fecha"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(969, 524)
        Me.TabPage4.TabIndex = 6
        Me.TabPage4.Text = "Albaranes Ent."
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TablaAlbaranes)
        Me.GroupBox4.Controls.Add(Me.Panel6)
        Me.GroupBox4.Controls.Add(Me.Panel5)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(969, 524)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Listado de Albaranes del Proveedor"
        '
        'TablaAlbaranes
        '
        Me.TablaAlbaranes.BackColor = System.Drawing.Color.White
        Me.TablaAlbaranes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {ColumnHeader23, Me.cAlbNFecha, ColumnHeader38, Me.cAlbImporteTotal, Me.cAlbNFactura})
    End Sub

End Class
