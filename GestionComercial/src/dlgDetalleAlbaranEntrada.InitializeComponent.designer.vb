Partial Class dlgDetalleAlbaranEntrada
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgDetalleAlbaranEntrada))
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton
        Me.btnModificar = New System.Windows.Forms.ToolStripButton
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton
        Me.btnImprimirEtiqArticulo = New System.Windows.Forms.ToolStripButton
        Me.btnImprimirEtiqMP = New System.Windows.Forms.ToolStripButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnBuscar = New System.Windows.Forms.Button
        Me.btnProveedores = New System.Windows.Forms.Button
        Me.txtNProveedor = New System.Windows.Forms.TextBox
        Me.lblNombre = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.chIvaXLinea = New System.Windows.Forms.CheckBox
        Me.chDescuento = New System.Windows.Forms.CheckBox
        Me.chValorado = New System.Windows.Forms.CheckBox
        Me.gbGeneral = New System.Windows.Forms.GroupBox
        Me.cbSerie = New System.Windows.Forms.ComboBox
        Me.lbCodigo = New System.Windows.Forms.Label
        Me.txtNPedidoCliente = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtFecha = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtObservaciones = New System.Windows.Forms.TextBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.lstIva = New System.Windows.Forms.DataGridView
        Me.cIndiceIva = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cBaseImp2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cIva2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCuotaIva2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCuotaRec = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CTotalI = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pIva = New System.Windows.Forms.Panel
        Me.cbTipoIVA = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.frResumen = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.lbBase = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.lbImporteDto = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbImporteRecargo = New System.Windows.Forms.Label
        Me.lbImporteRetencion = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.cbTipoRetencion = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtDtoPPago = New TextBoxConFormatoVB.FormattedTextBoxVB
        Me.Label7 = New System.Windows.Forms.Label
        Me.lbBase2 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.lbTotal = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lbImporteIVA = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.frVencimientos = New System.Windows.Forms.GroupBox
        Me.dgVencimientos = New System.Windows.Forms.DataGridView
        Me.cClase = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.cNumero = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cFecha = New GestionComercial.DataGridDatePickerColumna
        Me.cTotal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnEliminarVto = New System.Windows.Forms.Button
        Me.btnAñadirVto = New System.Windows.Forms.Button
        Me.Label44 = New System.Windows.Forms.Label
        Me.lblTotalVencim = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.frFormaPago = New System.Windows.Forms.GroupBox
        Me.btnBuscarFPago = New System.Windows.Forms.Button
        Me.cbFormaPago = New System.Windows.Forms.ComboBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.btnFPago = New System.Windows.Forms.Button
        Me.lbNFPago = New System.Windows.Forms.Label
        Me.lbFPago = New System.Windows.Forms.Label
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridDatePickerColumna1 = New GestionComercial.DataGridDatePickerColumna
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tpDetallePedido = New System.Windows.Forms.TabPage
        Me.dgConceptos = New System.Windows.Forms.DataGridView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PanelOrigen = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.cbOrigenDefecto = New System.Windows.Forms.ComboBox
        Me.btnBuscarArticulo = New System.Windows.Forms.Button
        Me.btnEliminarArticulo = New System.Windows.Forms.Button
        Me.btnAñadirArticulo = New System.Windows.Forms.Button
        Me.tpFormaPago = New System.Windows.Forms.TabPage
        Me.tpObservaciones = New System.Windows.Forms.TabPage
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TimerLectorPuertoSerie = New System.Windows.Forms.Timer(Me.components)
        Me.gbDatosOrden = New System.Windows.Forms.GroupBox
        Me.lbProceso = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lbOrden = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cOrigen = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCodBarras = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCodBarras2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cReferenciaCliente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCodBarrasCliente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cReferenciaProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCodBarrasProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cColor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTalla = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CMedida = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadMedida = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNLote = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cBuscadorNLote = New System.Windows.Forms.DataGridViewButtonColumn
        Me.cUbicacionesStock = New System.Windows.Forms.DataGridViewButtonColumn
        Me.cPrecio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cDto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cImporte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTipoIva = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.cNPedido = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNAlbaranSalidaP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gbGeneral.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.lstIva, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pIva.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.frResumen.SuspendLayout()
        Me.frVencimientos.SuspendLayout()
        CType(Me.dgVencimientos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frFormaPago.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpDetallePedido.SuspendLayout()
        CType(Me.dgConceptos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.PanelOrigen.SuspendLayout()
        Me.tpFormaPago.SuspendLayout()
        Me.tpObservaciones.SuspendLayout()
        Me.gbDatosOrden.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar, Me.ToolStripSeparator2, Me.btnImprimir, Me.btnImprimirEtiqArticulo, Me.btnImprimirEtiqMP})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1589, 25)
        Me.ToolStrip1.TabIndex = 0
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
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(23, 22)
        Me.btnGuardar.ToolTipText = "Guardar (F4)"
        '
        'btnCancelar
        '
        Me.btnCancelar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(23, 22)
        Me.btnCancelar.ToolTipText = "Cancela los cambios realizados y vuelve al estado inicial (ESC)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'btnImprimir
        '
        Me.btnImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimir.ToolTipText = "Imprimir (F5)"
        '
        'btnImprimirEtiqArticulo
        '
        Me.btnImprimirEtiqArticulo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimirEtiqArticulo.Image = CType(resources.GetObject("btnImprimirEtiqArticulo.Image"), System.Drawing.Image)
        Me.btnImprimirEtiqArticulo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimirEtiqArticulo.Name = "btnImprimirEtiqArticulo"
        Me.btnImprimirEtiqArticulo.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimirEtiqArticulo.Text = "Imprimir Etiq. Artículo"
        Me.btnImprimirEtiqArticulo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnImprimirEtiqMP
        '
        Me.btnImprimirEtiqMP.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimirEtiqMP.Image = CType(resources.GetObject("btnImprimirEtiqMP.Image"), System.Drawing.Image)
        Me.btnImprimirEtiqMP.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimirEtiqMP.Name = "btnImprimirEtiqMP"
        Me.btnImprimirEtiqMP.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimirEtiqMP.Text = "Imprimir Etiq."
        Me.btnImprimirEtiqMP.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnImprimirEtiqMP.ToolTipText = "Imprimir Etiq. Materia Prima"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnBuscar)
        Me.GroupBox2.Controls.Add(Me.btnProveedores)
        Me.GroupBox2.Controls.Add(Me.txtNProveedor)
        Me.GroupBox2.Controls.Add(Me.lblNombre)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 25)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1589, 48)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Datos del Proveedor"
        '
        'btnBuscar
        '
        Me.btnBuscar.BackColor = System.Drawing.Color.White
        Me.btnBuscar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.Location = New System.Drawing.Point(865, 17)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscar.TabIndex = 157
        Me.btnBuscar.UseVisualStyleBackColor = False
        '
        'btnProveedores
        '
        Me.btnProveedores.BackColor = System.Drawing.Color.White
        Me.btnProveedores.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProveedores.Image = CType(resources.GetObject("btnProveedores.Image"), System.Drawing.Image)
        Me.btnProveedores.Location = New System.Drawing.Point(898, 18)
        Me.btnProveedores.Name = "btnProveedores"
        Me.btnProveedores.Size = New System.Drawing.Size(27, 21)
        Me.btnProveedores.TabIndex = 2
        Me.btnProveedores.TabStop = False
        Me.btnProveedores.UseVisualStyleBackColor = False
        '
        'txtNProveedor
        '
        Me.txtNProveedor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNProveedor.Location = New System.Drawing.Point(123, 18)
        Me.txtNProveedor.MaxLength = 6
        Me.txtNProveedor.Name = "txtNProveedor"
        Me.txtNProveedor.Size = New System.Drawing.Size(69, 21)
        Me.txtNProveedor.TabIndex = 0
        '
        'lblNombre
        '
        Me.lblNombre.BackColor = System.Drawing.SystemColors.Info
        Me.lblNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.Location = New System.Drawing.Point(198, 18)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(661, 21)
        Me.lblNombre.TabIndex = 113
        Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 15)
        Me.Label6.TabIndex = 112
        Me.Label6.Text = "Cód. Proveedor:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chIvaXLinea
        '
        Me.chIvaXLinea.AutoSize = True
        Me.chIvaXLinea.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chIvaXLinea.Location = New System.Drawing.Point(899, 24)
        Me.chIvaXLinea.Name = "chIvaXLinea"
        Me.chIvaXLinea.Size = New System.Drawing.Size(99, 17)
        Me.chIvaXLinea.TabIndex = 206
        Me.chIvaXLinea.Text = "Iva por linea"
        '
        'chDescuento
        '
        Me.chDescuento.AutoSize = True
        Me.chDescuento.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chDescuento.Location = New System.Drawing.Point(728, 25)
        Me.chDescuento.Name = "chDescuento"
        Me.chDescuento.Size = New System.Drawing.Size(155, 17)
        Me.chDescuento.TabIndex = 205
        Me.chDescuento.Text = "Aplicar Dto. Comercial"
        '
        'chValorado
        '
        Me.chValorado.AutoSize = True
        Me.chValorado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chValorado.Location = New System.Drawing.Point(627, 24)
        Me.chValorado.Name = "chValorado"
        Me.chValorado.Size = New System.Drawing.Size(77, 17)
        Me.chValorado.TabIndex = 201
        Me.chValorado.Text = "Valorado"
        Me.chValorado.UseVisualStyleBackColor = True
        '
        'gbGeneral
        '
        Me.gbGeneral.Controls.Add(Me.chIvaXLinea)
        Me.gbGeneral.Controls.Add(Me.cbSerie)
        Me.gbGeneral.Controls.Add(Me.chDescuento)
        Me.gbGeneral.Controls.Add(Me.chValorado)
        Me.gbGeneral.Controls.Add(Me.lbCodigo)
        Me.gbGeneral.Controls.Add(Me.txtNPedidoCliente)
        Me.gbGeneral.Controls.Add(Me.Label4)
        Me.gbGeneral.Controls.Add(Me.dtFecha)
        Me.gbGeneral.Controls.Add(Me.Label3)
        Me.gbGeneral.Controls.Add(Me.Label1)
        Me.gbGeneral.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbGeneral.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbGeneral.Location = New System.Drawing.Point(0, 73)
        Me.gbGeneral.Name = "gbGeneral"
        Me.gbGeneral.Size = New System.Drawing.Size(1589, 55)
        Me.gbGeneral.TabIndex = 0
        Me.gbGeneral.TabStop = False
        Me.gbGeneral.Text = "Datos del  Albarán"
        '
        'cbSerie
        '
        Me.cbSerie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSerie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSerie.Location = New System.Drawing.Point(87, 21)
        Me.cbSerie.Name = "cbSerie"
        Me.cbSerie.Size = New System.Drawing.Size(45, 21)
        Me.cbSerie.TabIndex = 204
        '
        'lbCodigo
        '
        Me.lbCodigo.BackColor = System.Drawing.SystemColors.Info
        Me.lbCodigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCodigo.Location = New System.Drawing.Point(134, 21)
        Me.lbCodigo.Name = "lbCodigo"
        Me.lbCodigo.Size = New System.Drawing.Size(79, 21)
        Me.lbCodigo.TabIndex = 125
        Me.lbCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNPedidoCliente
        '
        Me.txtNPedidoCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNPedidoCliente.Location = New System.Drawing.Point(348, 21)
        Me.txtNPedidoCliente.MaxLength = 15
        Me.txtNPedidoCliente.Name = "txtNPedidoCliente"
        Me.txtNPedidoCliente.Size = New System.Drawing.Size(99, 21)
        Me.txtNPedidoCliente.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(227, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 13)
        Me.Label4.TabIndex = 200
        Me.Label4.Text = "Nº Alb. Proveedor:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtFecha
        '
        Me.dtFecha.CustomFormat = "dd/MM/yyyy"
        Me.dtFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFecha.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFecha.Location = New System.Drawing.Point(514, 21)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Size = New System.Drawing.Size(93, 21)
        Me.dtFecha.TabIndex = 1
        Me.dtFecha.Value = New Date(2004, 7, 27, 15, 55, 42, 379)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(463, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 193
        Me.Label3.Text = "Fecha:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 124
        Me.Label1.Text = "Nº Albarán:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtObservaciones)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1581, 334)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Observaciones"
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Location = New System.Drawing.Point(3, 17)
        Me.txtObservaciones.MaxLength = 0
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservaciones.Size = New System.Drawing.Size(1575, 314)
        Me.txtObservaciones.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.GroupBox7)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 536)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1589, 172)
        Me.Panel4.TabIndex = 9
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.lstIva)
        Me.GroupBox7.Controls.Add(Me.pIva)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox7.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(1269, 172)
        Me.GroupBox7.TabIndex = 8
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Resumen IVA"
        '
        'lstIva
        '
        Me.lstIva.AllowUserToAddRows = False
        Me.lstIva.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lstIva.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cIndiceIva, Me.cBaseImp2, Me.cIva2, Me.cCuotaIva2, Me.cCuotaRec, Me.CTotalI})
        Me.lstIva.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstIva.Location = New System.Drawing.Point(3, 45)
        Me.lstIva.Name = "lstIva"
        Me.lstIva.RowHeadersWidth = 24
        Me.lstIva.Size = New System.Drawing.Size(1263, 124)
        Me.lstIva.TabIndex = 152
        '
        'cIndiceIva
        '
        Me.cIndiceIva.HeaderText = "Column2"
        Me.cIndiceIva.Name = "cIndiceIva"
        Me.cIndiceIva.ReadOnly = True
        Me.cIndiceIva.Visible = False
        '
        'cBaseImp2
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cBaseImp2.DefaultCellStyle = DataGridViewCellStyle16
        Me.cBaseImp2.HeaderText = "Base"
        Me.cBaseImp2.Name = "cBaseImp2"
        Me.cBaseImp2.ReadOnly = True
        '
        'cIva2
        '
        Me.cIva2.HeaderText = "Iva"
        Me.cIva2.Name = "cIva2"
        Me.cIva2.ReadOnly = True
        Me.cIva2.Width = 200
        '
        'cCuotaIva2
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCuotaIva2.DefaultCellStyle = DataGridViewCellStyle17
        Me.cCuotaIva2.HeaderText = "Val.Iva."
        Me.cCuotaIva2.Name = "cCuotaIva2"
        '
        'cCuotaRec
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCuotaRec.DefaultCellStyle = DataGridViewCellStyle18
        Me.cCuotaRec.HeaderText = "Val.Rec"
        Me.cCuotaRec.Name = "cCuotaRec"
        Me.cCuotaRec.ReadOnly = True
        '
        'CTotalI
        '
        Me.CTotalI.HeaderText = "Total"
        Me.CTotalI.Name = "CTotalI"
        Me.CTotalI.ReadOnly = True
        '
        'pIva
        '
        Me.pIva.Controls.Add(Me.cbTipoIVA)
        Me.pIva.Controls.Add(Me.Label24)
        Me.pIva.Dock = System.Windows.Forms.DockStyle.Top
        Me.pIva.Location = New System.Drawing.Point(3, 17)
        Me.pIva.Name = "pIva"
        Me.pIva.Size = New System.Drawing.Size(1263, 28)
        Me.pIva.TabIndex = 2
        '
        'cbTipoIVA
        '
        Me.cbTipoIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoIVA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoIVA.Location = New System.Drawing.Point(55, 4)
        Me.cbTipoIVA.Name = "cbTipoIVA"
        Me.cbTipoIVA.Size = New System.Drawing.Size(175, 21)
        Me.cbTipoIVA.TabIndex = 0
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(15, 8)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(33, 13)
        Me.Label24.TabIndex = 159
        Me.Label24.Text = "IVA:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.frResumen)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(1269, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(320, 172)
        Me.Panel5.TabIndex = 8
        '
        'frResumen
        '
        Me.frResumen.Controls.Add(Me.Label20)
        Me.frResumen.Controls.Add(Me.lbBase)
        Me.frResumen.Controls.Add(Me.Label23)
        Me.frResumen.Controls.Add(Me.Label19)
        Me.frResumen.Controls.Add(Me.lbImporteDto)
        Me.frResumen.Controls.Add(Me.Label14)
        Me.frResumen.Controls.Add(Me.Label5)
        Me.frResumen.Controls.Add(Me.lbImporteRecargo)
        Me.frResumen.Controls.Add(Me.lbImporteRetencion)
        Me.frResumen.Controls.Add(Me.Label22)
        Me.frResumen.Controls.Add(Me.cbTipoRetencion)
        Me.frResumen.Controls.Add(Me.Label13)
        Me.frResumen.Controls.Add(Me.Label15)
        Me.frResumen.Controls.Add(Me.txtDtoPPago)
        Me.frResumen.Controls.Add(Me.Label7)
        Me.frResumen.Controls.Add(Me.lbBase2)
        Me.frResumen.Controls.Add(Me.Label11)
        Me.frResumen.Controls.Add(Me.Label16)
        Me.frResumen.Controls.Add(Me.lbTotal)
        Me.frResumen.Controls.Add(Me.Label18)
        Me.frResumen.Controls.Add(Me.Label12)
        Me.frResumen.Controls.Add(Me.lbImporteIVA)
        Me.frResumen.Controls.Add(Me.Label17)
        Me.frResumen.Controls.Add(Me.Label21)
        Me.frResumen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frResumen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frResumen.Location = New System.Drawing.Point(0, 0)
        Me.frResumen.Name = "frResumen"
        Me.frResumen.Size = New System.Drawing.Size(320, 172)
        Me.frResumen.TabIndex = 8
        Me.frResumen.TabStop = False
        Me.frResumen.Text = "Resumen"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(295, 61)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(14, 13)
        Me.Label20.TabIndex = 213
        Me.Label20.Text = "€"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbBase
        '
        Me.lbBase.BackColor = System.Drawing.SystemColors.Info
        Me.lbBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbBase.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBase.Location = New System.Drawing.Point(190, 59)
        Me.lbBase.Name = "lbBase"
        Me.lbBase.Size = New System.Drawing.Size(103, 18)
        Me.lbBase.TabIndex = 212
        Me.lbBase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(76, 62)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(108, 13)
        Me.Label23.TabIndex = 211
        Me.Label23.Text = "Base Imp. - Dto :"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(295, 40)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 13)
        Me.Label19.TabIndex = 210
        Me.Label19.Text = "€"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbImporteDto
        '
        Me.lbImporteDto.BackColor = System.Drawing.SystemColors.Info
        Me.lbImporteDto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImporteDto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbImporteDto.Location = New System.Drawing.Point(190, 38)
        Me.lbImporteDto.Name = "lbImporteDto"
        Me.lbImporteDto.Size = New System.Drawing.Size(103, 18)
        Me.lbImporteDto.TabIndex = 209
        Me.lbImporteDto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(71, 105)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(113, 13)
        Me.Label14.TabIndex = 208
        Me.Label14.Text = "Importe Recargo :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(295, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 13)
        Me.Label5.TabIndex = 207
        Me.Label5.Text = "€"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbImporteRecargo
        '
        Me.lbImporteRecargo.BackColor = System.Drawing.SystemColors.Info
        Me.lbImporteRecargo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImporteRecargo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbImporteRecargo.Location = New System.Drawing.Point(190, 102)
        Me.lbImporteRecargo.Name = "lbImporteRecargo"
        Me.lbImporteRecargo.Size = New System.Drawing.Size(103, 19)
        Me.lbImporteRecargo.TabIndex = 206
        Me.lbImporteRecargo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbImporteRetencion
        '
        Me.lbImporteRetencion.BackColor = System.Drawing.SystemColors.Info
        Me.lbImporteRetencion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImporteRetencion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbImporteRetencion.Location = New System.Drawing.Point(190, 124)
        Me.lbImporteRetencion.Name = "lbImporteRetencion"
        Me.lbImporteRetencion.Size = New System.Drawing.Size(103, 18)
        Me.lbImporteRetencion.TabIndex = 205
        Me.lbImporteRetencion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(295, 126)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(14, 13)
        Me.Label22.TabIndex = 204
        Me.Label22.Text = "€"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTipoRetencion
        '
        Me.cbTipoRetencion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoRetencion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoRetencion.Location = New System.Drawing.Point(81, 123)
        Me.cbTipoRetencion.Name = "cbTipoRetencion"
        Me.cbTipoRetencion.Size = New System.Drawing.Size(103, 21)
        Me.cbTipoRetencion.TabIndex = 202
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(166, 40)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(19, 13)
        Me.Label13.TabIndex = 200
        Me.Label13.Text = "%"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(30, 41)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(87, 13)
        Me.Label15.TabIndex = 201
        Me.Label15.Text = "Dto. p. pago :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDtoPPago
        '
        Me.txtDtoPPago.Decimals = CType(4, Byte)
        Me.txtDtoPPago.DecSeparator = Global.Microsoft.VisualBasic.ChrW(44)
        Me.txtDtoPPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDtoPPago.Format = TextBoxConFormatoVB.tbFormats.Porcentaje
        Me.txtDtoPPago.Location = New System.Drawing.Point(123, 37)
        Me.txtDtoPPago.Name = "txtDtoPPago"
        Me.txtDtoPPago.Size = New System.Drawing.Size(42, 21)
        Me.txtDtoPPago.TabIndex = 189
        Me.txtDtoPPago.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDtoPPago.UserValues = Nothing
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(295, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(14, 13)
        Me.Label7.TabIndex = 199
        Me.Label7.Text = "€"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbBase2
        '
        Me.lbBase2.BackColor = System.Drawing.SystemColors.Info
        Me.lbBase2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbBase2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBase2.Location = New System.Drawing.Point(190, 17)
        Me.lbBase2.Name = "lbBase2"
        Me.lbBase2.Size = New System.Drawing.Size(103, 18)
        Me.lbBase2.TabIndex = 198
        Me.lbBase2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(79, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(105, 13)
        Me.Label11.TabIndex = 197
        Me.Label11.Text = "Base Imponible :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(295, 147)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(14, 13)
        Me.Label16.TabIndex = 196
        Me.Label16.Text = "€"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbTotal
        '
        Me.lbTotal.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotal.Location = New System.Drawing.Point(190, 145)
        Me.lbTotal.Name = "lbTotal"
        Me.lbTotal.Size = New System.Drawing.Size(103, 18)
        Me.lbTotal.TabIndex = 195
        Me.lbTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(96, 147)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(88, 13)
        Me.Label18.TabIndex = 194
        Me.Label18.Text = "Total Albarán:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(295, 83)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(14, 13)
        Me.Label12.TabIndex = 193
        Me.Label12.Text = "€"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbImporteIVA
        '
        Me.lbImporteIVA.BackColor = System.Drawing.SystemColors.Info
        Me.lbImporteIVA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImporteIVA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbImporteIVA.Location = New System.Drawing.Point(190, 80)
        Me.lbImporteIVA.Name = "lbImporteIVA"
        Me.lbImporteIVA.Size = New System.Drawing.Size(103, 19)
        Me.lbImporteIVA.TabIndex = 192
        Me.lbImporteIVA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(115, 83)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(69, 13)
        Me.Label17.TabIndex = 191
        Me.Label17.Text = "Total IVA :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(7, 126)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(68, 13)
        Me.Label21.TabIndex = 203
        Me.Label21.Text = "Retención:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frVencimientos
        '
        Me.frVencimientos.Controls.Add(Me.dgVencimientos)
        Me.frVencimientos.Controls.Add(Me.btnEliminarVto)
        Me.frVencimientos.Controls.Add(Me.btnAñadirVto)
        Me.frVencimientos.Controls.Add(Me.Label44)
        Me.frVencimientos.Controls.Add(Me.lblTotalVencim)
        Me.frVencimientos.Controls.Add(Me.Label50)
        Me.frVencimientos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frVencimientos.Location = New System.Drawing.Point(8, 56)
        Me.frVencimientos.Name = "frVencimientos"
        Me.frVencimientos.Size = New System.Drawing.Size(424, 171)
        Me.frVencimientos.TabIndex = 6
        Me.frVencimientos.TabStop = False
        Me.frVencimientos.Text = "Vencimientos"
        '
        'dgVencimientos
        '
        Me.dgVencimientos.AllowUserToAddRows = False
        Me.dgVencimientos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgVencimientos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cClase, Me.cNumero, Me.cFecha, Me.cTotal})
        Me.dgVencimientos.Location = New System.Drawing.Point(3, 16)
        Me.dgVencimientos.Name = "dgVencimientos"
        Me.dgVencimientos.Size = New System.Drawing.Size(370, 123)
        Me.dgVencimientos.TabIndex = 153
        '
        'cClase
        '
        Me.cClase.Frozen = True
        Me.cClase.HeaderText = "Clase"
        Me.cClase.Items.AddRange(New Object() {"Talón", "Pagaré", "Remesa", "Contado", "Transferencia"})
        Me.cClase.Name = "cClase"
        Me.cClase.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cClase.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'cNumero
        '
        Me.cNumero.Frozen = True
        Me.cNumero.HeaderText = "Nº"
        Me.cNumero.Name = "cNumero"
        Me.cNumero.ReadOnly = True
        Me.cNumero.Width = 30
        '
        'cFecha
        '
        Me.cFecha.Frozen = True
        Me.cFecha.HeaderText = "Fecha"
        Me.cFecha.Name = "cFecha"
        Me.cFecha.Width = 90
        '
        'cTotal
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.Format = "0.00"
        Me.cTotal.DefaultCellStyle = DataGridViewCellStyle19
        Me.cTotal.HeaderText = "Total"
        Me.cTotal.MaxInputLength = 12
        Me.cTotal.Name = "cTotal"
        Me.cTotal.Width = 85
        '
        'btnEliminarVto
        '
        Me.btnEliminarVto.BackColor = System.Drawing.Color.White
        Me.btnEliminarVto.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarVto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarVto.Image = CType(resources.GetObject("btnEliminarVto.Image"), System.Drawing.Image)
        Me.btnEliminarVto.Location = New System.Drawing.Point(379, 49)
        Me.btnEliminarVto.Name = "btnEliminarVto"
        Me.btnEliminarVto.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminarVto.TabIndex = 2
        Me.btnEliminarVto.UseVisualStyleBackColor = False
        '
        'btnAñadirVto
        '
        Me.btnAñadirVto.BackColor = System.Drawing.Color.White
        Me.btnAñadirVto.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirVto.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirVto.Image = CType(resources.GetObject("btnAñadirVto.Image"), System.Drawing.Image)
        Me.btnAñadirVto.Location = New System.Drawing.Point(379, 16)
        Me.btnAñadirVto.Name = "btnAñadirVto"
        Me.btnAñadirVto.Size = New System.Drawing.Size(27, 27)
        Me.btnAñadirVto.TabIndex = 1
        Me.btnAñadirVto.UseVisualStyleBackColor = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(122, 146)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(120, 13)
        Me.Label44.TabIndex = 146
        Me.Label44.Text = "Total Vencimientos:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalVencim
        '
        Me.lblTotalVencim.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalVencim.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalVencim.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalVencim.Location = New System.Drawing.Point(248, 142)
        Me.lblTotalVencim.Name = "lblTotalVencim"
        Me.lblTotalVencim.Size = New System.Drawing.Size(105, 21)
        Me.lblTotalVencim.TabIndex = 145
        Me.lblTotalVencim.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(359, 146)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(14, 13)
        Me.Label50.TabIndex = 147
        Me.Label50.Text = "€"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frFormaPago
        '
        Me.frFormaPago.Controls.Add(Me.btnBuscarFPago)
        Me.frFormaPago.Controls.Add(Me.cbFormaPago)
        Me.frFormaPago.Controls.Add(Me.Label37)
        Me.frFormaPago.Controls.Add(Me.btnFPago)
        Me.frFormaPago.Controls.Add(Me.lbNFPago)
        Me.frFormaPago.Controls.Add(Me.lbFPago)
        Me.frFormaPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frFormaPago.Location = New System.Drawing.Point(8, 6)
        Me.frFormaPago.Name = "frFormaPago"
        Me.frFormaPago.Size = New System.Drawing.Size(734, 44)
        Me.frFormaPago.TabIndex = 5
        Me.frFormaPago.TabStop = False
        Me.frFormaPago.Text = "Forma de Pago"
        '
        'btnBuscarFPago
        '
        Me.btnBuscarFPago.BackColor = System.Drawing.Color.White
        Me.btnBuscarFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarFPago.Image = CType(resources.GetObject("btnBuscarFPago.Image"), System.Drawing.Image)
        Me.btnBuscarFPago.Location = New System.Drawing.Point(649, 13)
        Me.btnBuscarFPago.Name = "btnBuscarFPago"
        Me.btnBuscarFPago.Size = New System.Drawing.Size(27, 27)
        Me.btnBuscarFPago.TabIndex = 193
        Me.btnBuscarFPago.UseVisualStyleBackColor = False
        Me.btnBuscarFPago.Visible = False
        '
        'cbFormaPago
        '
        Me.cbFormaPago.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFormaPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFormaPago.Items.AddRange(New Object() {"Contado", "Forma de Pago"})
        Me.cbFormaPago.Location = New System.Drawing.Point(77, 16)
        Me.cbFormaPago.Name = "cbFormaPago"
        Me.cbFormaPago.Size = New System.Drawing.Size(112, 21)
        Me.cbFormaPago.TabIndex = 0
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(7, 19)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(66, 15)
        Me.Label37.TabIndex = 192
        Me.Label37.Text = "F. pago:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnFPago
        '
        Me.btnFPago.BackColor = System.Drawing.Color.White
        Me.btnFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFPago.Image = CType(resources.GetObject("btnFPago.Image"), System.Drawing.Image)
        Me.btnFPago.Location = New System.Drawing.Point(682, 13)
        Me.btnFPago.Name = "btnFPago"
        Me.btnFPago.Size = New System.Drawing.Size(27, 27)
        Me.btnFPago.TabIndex = 2
        Me.btnFPago.UseVisualStyleBackColor = False
        Me.btnFPago.Visible = False
        '
        'lbNFPago
        '
        Me.lbNFPago.BackColor = System.Drawing.SystemColors.Info
        Me.lbNFPago.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNFPago.Location = New System.Drawing.Point(195, 16)
        Me.lbNFPago.Name = "lbNFPago"
        Me.lbNFPago.Size = New System.Drawing.Size(35, 21)
        Me.lbNFPago.TabIndex = 190
        Me.lbNFPago.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbNFPago.Visible = False
        '
        'lbFPago
        '
        Me.lbFPago.BackColor = System.Drawing.SystemColors.Info
        Me.lbFPago.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFPago.Location = New System.Drawing.Point(236, 16)
        Me.lbFPago.Name = "lbFPago"
        Me.lbFPago.Size = New System.Drawing.Size(407, 21)
        Me.lbFPago.TabIndex = 189
        Me.lbFPago.Text = "<NINGUNA>"
        Me.lbFPago.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbFPago.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "Cant."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 70
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "C. Serv."
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 70
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.Frozen = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.Frozen = True
        Me.DataGridViewTextBoxColumn4.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 245
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.Frozen = True
        Me.DataGridViewTextBoxColumn5.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.Frozen = True
        Me.DataGridViewTextBoxColumn6.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn7.Frozen = True
        Me.DataGridViewTextBoxColumn7.HeaderText = "Precio"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 90
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn8.Frozen = True
        Me.DataGridViewTextBoxColumn8.HeaderText = "Importe"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 90
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.Frozen = True
        Me.DataGridViewTextBoxColumn9.HeaderText = "Fecha Serv."
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.Frozen = True
        Me.DataGridViewTextBoxColumn10.HeaderText = "Nº"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 30
        '
        'DataGridDatePickerColumna1
        '
        Me.DataGridDatePickerColumna1.Frozen = True
        Me.DataGridDatePickerColumna1.HeaderText = "Fecha"
        Me.DataGridDatePickerColumna1.Name = "DataGridDatePickerColumna1"
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.Format = "0.00"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn11.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn11.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 95
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpDetallePedido)
        Me.TabControl1.Controls.Add(Me.tpFormaPago)
        Me.TabControl1.Controls.Add(Me.tpObservaciones)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 176)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1589, 360)
        Me.TabControl1.TabIndex = 12
        '
        'tpDetallePedido
        '
        Me.tpDetallePedido.Controls.Add(Me.dgConceptos)
        Me.tpDetallePedido.Controls.Add(Me.Panel1)
        Me.tpDetallePedido.Location = New System.Drawing.Point(4, 22)
        Me.tpDetallePedido.Name = "tpDetallePedido"
        Me.tpDetallePedido.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDetallePedido.Size = New System.Drawing.Size(1581, 334)
        Me.tpDetallePedido.TabIndex = 0
        Me.tpDetallePedido.Text = "Detalle del Albarán"
        Me.tpDetallePedido.UseVisualStyleBackColor = True
        '
        'dgConceptos
        '
        Me.dgConceptos.ColumnHeadersHeight = 21
        Me.dgConceptos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgConceptos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cOrigen, Me.cReferencia, Me.cCodBarras, Me.cCodBarras2, Me.cReferenciaCliente, Me.cCodBarrasCliente, Me.cReferenciaProveedor, Me.cCodBarrasProveedor, Me.cArticulo, Me.cColor, Me.cTalla, Me.cCantidad, Me.CMedida, Me.cCantidadMedida, Me.cNLote, Me.cBuscadorNLote, Me.cUbicacionesStock, Me.cPrecio, Me.cDto, Me.cImporte, Me.cTipoIva, Me.cNPedido, Me.cNAlbaranSalidaP})
        Me.dgConceptos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgConceptos.Location = New System.Drawing.Point(3, 34)
        Me.dgConceptos.Name = "dgConceptos"
        Me.dgConceptos.RowHeadersWidth = 43
        Me.dgConceptos.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgConceptos.Size = New System.Drawing.Size(1575, 297)
        Me.dgConceptos.TabIndex = 5
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PanelOrigen)
        Me.Panel1.Controls.Add(Me.btnBuscarArticulo)
        Me.Panel1.Controls.Add(Me.btnEliminarArticulo)
        Me.Panel1.Controls.Add(Me.btnAñadirArticulo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1575, 31)
        Me.Panel1.TabIndex = 218
        '
        'PanelOrigen
        '
        Me.PanelOrigen.Controls.Add(Me.Label8)
        Me.PanelOrigen.Controls.Add(Me.cbOrigenDefecto)
        Me.PanelOrigen.Location = New System.Drawing.Point(185, 0)
        Me.PanelOrigen.Name = "PanelOrigen"
        Me.PanelOrigen.Size = New System.Drawing.Size(299, 28)
        Me.PanelOrigen.TabIndex = 331
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(11, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(121, 13)
        Me.Label8.TabIndex = 138
        Me.Label8.Text = "Origen por Defecto:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbOrigenDefecto
        '
        Me.cbOrigenDefecto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOrigenDefecto.FormattingEnabled = True
        Me.cbOrigenDefecto.Items.AddRange(New Object() {"Artículo", "Mat. Prima"})
        Me.cbOrigenDefecto.Location = New System.Drawing.Point(138, 3)
        Me.cbOrigenDefecto.Name = "cbOrigenDefecto"
        Me.cbOrigenDefecto.Size = New System.Drawing.Size(135, 21)
        Me.cbOrigenDefecto.TabIndex = 137
        '
        'btnBuscarArticulo
        '
        Me.btnBuscarArticulo.BackColor = System.Drawing.Color.White
        Me.btnBuscarArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarArticulo.Image = CType(resources.GetObject("btnBuscarArticulo.Image"), System.Drawing.Image)
        Me.btnBuscarArticulo.Location = New System.Drawing.Point(3, 0)
        Me.btnBuscarArticulo.Name = "btnBuscarArticulo"
        Me.btnBuscarArticulo.Size = New System.Drawing.Size(27, 27)
        Me.btnBuscarArticulo.TabIndex = 166
        Me.ToolTip1.SetToolTip(Me.btnBuscarArticulo, "Buscar Artículo y añadir a la tabla")
        Me.btnBuscarArticulo.UseVisualStyleBackColor = False
        '
        'btnEliminarArticulo
        '
        Me.btnEliminarArticulo.BackColor = System.Drawing.Color.White
        Me.btnEliminarArticulo.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarArticulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarArticulo.Image = CType(resources.GetObject("btnEliminarArticulo.Image"), System.Drawing.Image)
        Me.btnEliminarArticulo.Location = New System.Drawing.Point(69, 0)
        Me.btnEliminarArticulo.Name = "btnEliminarArticulo"
        Me.btnEliminarArticulo.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminarArticulo.TabIndex = 165
        Me.ToolTip1.SetToolTip(Me.btnEliminarArticulo, "Eliminar Conceptos Seleccionados")
        Me.btnEliminarArticulo.UseVisualStyleBackColor = False
        '
        'btnAñadirArticulo
        '
        Me.btnAñadirArticulo.BackColor = System.Drawing.Color.White
        Me.btnAñadirArticulo.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirArticulo.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirArticulo.Image = CType(resources.GetObject("btnAñadirArticulo.Image"), System.Drawing.Image)
        Me.btnAñadirArticulo.Location = New System.Drawing.Point(36, 0)
        Me.btnAñadirArticulo.Name = "btnAñadirArticulo"
        Me.btnAñadirArticulo.Size = New System.Drawing.Size(27, 27)
        Me.btnAñadirArticulo.TabIndex = 164
        Me.btnAñadirArticulo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.btnAñadirArticulo, "Añadir Concepto")
        Me.btnAñadirArticulo.UseVisualStyleBackColor = False
        '
        'tpFormaPago
        '
        Me.tpFormaPago.Controls.Add(Me.frFormaPago)
        Me.tpFormaPago.Controls.Add(Me.frVencimientos)
        Me.tpFormaPago.Location = New System.Drawing.Point(4, 22)
        Me.tpFormaPago.Name = "tpFormaPago"
        Me.tpFormaPago.Padding = New System.Windows.Forms.Padding(3)
        Me.tpFormaPago.Size = New System.Drawing.Size(1581, 334)
        Me.tpFormaPago.TabIndex = 1
        Me.tpFormaPago.Text = "Forma de Pago y Vencimientos"
        Me.tpFormaPago.UseVisualStyleBackColor = True
        '
        'tpObservaciones
        '
        Me.tpObservaciones.Controls.Add(Me.GroupBox4)
        Me.tpObservaciones.Location = New System.Drawing.Point(4, 22)
        Me.tpObservaciones.Name = "tpObservaciones"
        Me.tpObservaciones.Size = New System.Drawing.Size(1581, 334)
        Me.tpObservaciones.TabIndex = 2
        Me.tpObservaciones.Text = "Observaciones"
        Me.tpObservaciones.UseVisualStyleBackColor = True
        '
        'TimerLectorPuertoSerie
        '
        Me.TimerLectorPuertoSerie.Interval = 200
        '
        'gbDatosOrden
        '
        Me.gbDatosOrden.Controls.Add(Me.lbProceso)
        Me.gbDatosOrden.Controls.Add(Me.Label10)
        Me.gbDatosOrden.Controls.Add(Me.lbOrden)
        Me.gbDatosOrden.Controls.Add(Me.Label2)
        Me.gbDatosOrden.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbDatosOrden.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbDatosOrden.Location = New System.Drawing.Point(0, 128)
        Me.gbDatosOrden.Name = "gbDatosOrden"
        Me.gbDatosOrden.Size = New System.Drawing.Size(1589, 48)
        Me.gbDatosOrden.TabIndex = 14
        Me.gbDatosOrden.TabStop = False
        Me.gbDatosOrden.Text = "Datos de la Orden"
        Me.gbDatosOrden.Visible = False
        '
        'lbProceso
        '
        Me.lbProceso.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbProceso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbProceso.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProceso.Location = New System.Drawing.Point(704, 17)
        Me.lbProceso.Name = "lbProceso"
        Me.lbProceso.Size = New System.Drawing.Size(221, 21)
        Me.lbProceso.TabIndex = 128
        Me.lbProceso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(641, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 13)
        Me.Label10.TabIndex = 127
        Me.Label10.Text = "Proceso:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbOrden
        '
        Me.lbOrden.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbOrden.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbOrden.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOrden.Location = New System.Drawing.Point(123, 17)
        Me.lbOrden.Name = "lbOrden"
        Me.lbOrden.Size = New System.Drawing.Size(481, 21)
        Me.lbOrden.TabIndex = 126
        Me.lbOrden.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(70, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 125
        Me.Label2.Text = "Orden:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cOrigen
        '
        DataGridViewCellStyle1.NullValue = "Artículo"
        Me.cOrigen.DefaultCellStyle = DataGridViewCellStyle1
        Me.cOrigen.HeaderText = "Origen"
        Me.cOrigen.Items.AddRange(New Object() {"Artículo", "Mat. Prima"})
        Me.cOrigen.Name = "cOrigen"
        '
        'cReferencia
        '
        Me.cReferencia.HeaderText = "Referencia"
        Me.cReferencia.MaxInputLength = 50
        Me.cReferencia.Name = "cReferencia"
        Me.cReferencia.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cReferencia.Width = 85
        '
        'cCodBarras
        '
        Me.cCodBarras.HeaderText = "Cod. Bar."
        Me.cCodBarras.MaxInputLength = 15
        Me.cCodBarras.Name = "cCodBarras"
        Me.cCodBarras.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCodBarras.Width = 85
        '
        'cCodBarras2
        '
        Me.cCodBarras2.HeaderText = "Cod. Bar. 2"
        Me.cCodBarras2.MaxInputLength = 15
        Me.cCodBarras2.Name = "cCodBarras2"
        Me.cCodBarras2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCodBarras2.Width = 90
        '
        'cReferenciaCliente
        '
        Me.cReferenciaCliente.HeaderText = "Ref. Cli."
        Me.cReferenciaCliente.MaxInputLength = 50
        Me.cReferenciaCliente.Name = "cReferenciaCliente"
        Me.cReferenciaCliente.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cReferenciaCliente.Width = 85
        '
        'cCodBarrasCliente
        '
        Me.cCodBarrasCliente.HeaderText = "Cod. B. Cli."
        Me.cCodBarrasCliente.MaxInputLength = 20
        Me.cCodBarrasCliente.Name = "cCodBarrasCliente"
        Me.cCodBarrasCliente.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCodBarrasCliente.Width = 85
        '
        'cReferenciaProveedor
        '
        Me.cReferenciaProveedor.HeaderText = "Ref. Pro."
        Me.cReferenciaProveedor.MaxInputLength = 50
        Me.cReferenciaProveedor.Name = "cReferenciaProveedor"
        Me.cReferenciaProveedor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cReferenciaProveedor.Width = 85
        '
        'cCodBarrasProveedor
        '
        Me.cCodBarrasProveedor.HeaderText = "Cod. B. Pro."
        Me.cCodBarrasProveedor.MaxInputLength = 20
        Me.cCodBarrasProveedor.Name = "cCodBarrasProveedor"
        Me.cCodBarrasProveedor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCodBarrasProveedor.Width = 95
        '
        'cArticulo
        '
        Me.cArticulo.HeaderText = "Artículo"
        Me.cArticulo.MaxInputLength = 100
        Me.cArticulo.Name = "cArticulo"
        Me.cArticulo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cArticulo.Width = 290
        '
        'cColor
        '
        Me.cColor.HeaderText = "Color"
        Me.cColor.MaxInputLength = 100
        Me.cColor.Name = "cColor"
        Me.cColor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cTalla
        '
        Me.cTalla.HeaderText = "Talla"
        Me.cTalla.MaxInputLength = 100
        Me.cTalla.Name = "cTalla"
        Me.cTalla.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cCantidad
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidad.DefaultCellStyle = DataGridViewCellStyle2
        Me.cCantidad.HeaderText = "Cant."
        Me.cCantidad.MaxInputLength = 12
        Me.cCantidad.Name = "cCantidad"
        Me.cCantidad.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCantidad.Width = 70
        '
        'CMedida
        '
        Me.CMedida.HeaderText = "Medida"
        Me.CMedida.MaxInputLength = 10
        Me.CMedida.Name = "CMedida"
        Me.CMedida.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cCantidadMedida
        '
        Me.cCantidadMedida.HeaderText = "Cantidad Medida"
        Me.cCantidadMedida.MaxInputLength = 12
        Me.cCantidadMedida.Name = "cCantidadMedida"
        Me.cCantidadMedida.ReadOnly = True
        Me.cCantidadMedida.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCantidadMedida.Visible = False
        '
        'cNLote
        '
        Me.cNLote.HeaderText = "Nº Lote"
        Me.cNLote.MaxInputLength = 20
        Me.cNLote.Name = "cNLote"
        Me.cNLote.Width = 80
        '
        'cBuscadorNLote
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.NullValue = "Lotes"
        Me.cBuscadorNLote.DefaultCellStyle = DataGridViewCellStyle3
        Me.cBuscadorNLote.HeaderText = ""
        Me.cBuscadorNLote.Name = "cBuscadorNLote"
        Me.cBuscadorNLote.Width = 45
        '
        'cUbicacionesStock
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.NullValue = "Ubic. Almacén"
        Me.cUbicacionesStock.DefaultCellStyle = DataGridViewCellStyle4
        Me.cUbicacionesStock.HeaderText = ""
        Me.cUbicacionesStock.Name = "cUbicacionesStock"
        '
        'cPrecio
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecio.DefaultCellStyle = DataGridViewCellStyle5
        Me.cPrecio.HeaderText = "Precio"
        Me.cPrecio.MaxInputLength = 12
        Me.cPrecio.Name = "cPrecio"
        Me.cPrecio.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cPrecio.Width = 90
        '
        'cDto
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cDto.DefaultCellStyle = DataGridViewCellStyle6
        Me.cDto.HeaderText = "Dto"
        Me.cDto.MaxInputLength = 12
        Me.cDto.Name = "cDto"
        Me.cDto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cDto.Visible = False
        Me.cDto.Width = 70
        '
        'cImporte
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImporte.DefaultCellStyle = DataGridViewCellStyle7
        Me.cImporte.HeaderText = "Importe"
        Me.cImporte.MaxInputLength = 12
        Me.cImporte.Name = "cImporte"
        Me.cImporte.ReadOnly = True
        Me.cImporte.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cImporte.Width = 90
        '
        'cTipoIva
        '
        Me.cTipoIva.HeaderText = "Iva"
        Me.cTipoIva.Name = "cTipoIva"
        Me.cTipoIva.Visible = False
        Me.cTipoIva.Width = 120
        '
        'cNPedido
        '
        Me.cNPedido.HeaderText = "Nº Pedido"
        Me.cNPedido.Name = "cNPedido"
        Me.cNPedido.ReadOnly = True
        Me.cNPedido.Visible = False
        '
        'cNAlbaranSalidaP
        '
        Me.cNAlbaranSalidaP.HeaderText = "Nº Alb. Sal. Prov."
        Me.cNAlbaranSalidaP.Name = "cNAlbaranSalidaP"
        Me.cNAlbaranSalidaP.ReadOnly = True
        '
        'dlgDetalleAlbaranEntrada
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1589, 708)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.gbDatosOrden)
        Me.Controls.Add(Me.gbGeneral)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "dlgDetalleAlbaranEntrada"
        Me.ShowInTaskbar = False
        Me.Text = "Detalle del Albarán"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gbGeneral.ResumeLayout(False)
        Me.gbGeneral.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.lstIva, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pIva.ResumeLayout(False)
        Me.pIva.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.frResumen.ResumeLayout(False)
        Me.frResumen.PerformLayout()
        Me.frVencimientos.ResumeLayout(False)
        Me.frVencimientos.PerformLayout()
        CType(Me.dgVencimientos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frFormaPago.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tpDetallePedido.ResumeLayout(False)
        CType(Me.dgConceptos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.PanelOrigen.ResumeLayout(False)
        Me.PanelOrigen.PerformLayout()
        Me.tpFormaPago.ResumeLayout(False)
        Me.tpObservaciones.ResumeLayout(False)
        Me.gbDatosOrden.ResumeLayout(False)
        Me.gbDatosOrden.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
