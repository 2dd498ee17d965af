<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlbaranes
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlbaranes))
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton
        Me.btnVer = New System.Windows.Forms.ToolStripButton
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnBuscar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.btnFacturar = New System.Windows.Forms.ToolStripDropDownButton
        Me.FacturarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FacturaciónAutomaticaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.btnArchivar = New System.Windows.Forms.ToolStripButton
        Me.btnDesarchivar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton
        Me.btnImprimir2 = New System.Windows.Forms.ToolStripSplitButton
        Me.ImprimirAlbaranesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImprimirPackingListsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.btnImprimirEtiquetasBultos = New System.Windows.Forms.ToolStripMenuItem
        Me.btnEnviarTPV = New System.Windows.Forms.ToolStripButton
        Me.btnImprimirEtiq = New System.Windows.Forms.ToolStripButton
        Me.btnCambioNFactura = New System.Windows.Forms.ToolStripButton
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.frFiltro = New System.Windows.Forms.GroupBox
        Me.PanelLote = New System.Windows.Forms.Panel
        Me.txtNLote = New System.Windows.Forms.TextBox
        Me.ckNLote = New System.Windows.Forms.CheckBox
        Me.chRepresentante = New System.Windows.Forms.CheckBox
        Me.btnBuscarRepresentante = New System.Windows.Forms.Button
        Me.txtRepresentante = New System.Windows.Forms.TextBox
        Me.txtNPreparacion = New System.Windows.Forms.TextBox
        Me.ckNPreparacion = New System.Windows.Forms.CheckBox
        Me.chOperario = New System.Windows.Forms.CheckBox
        Me.btnBuscarOperario = New System.Windows.Forms.Button
        Me.txtOperario = New System.Windows.Forms.TextBox
        Me.btnBuscarCliente = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.GroupBox
        Me.btnArchivado = New System.Windows.Forms.Button
        Me.btnNoArchivado = New System.Windows.Forms.Button
        Me.btnFiltrar = New System.Windows.Forms.Button
        Me.chFacturacion = New System.Windows.Forms.CheckBox
        Me.txtCodigo = New System.Windows.Forms.TextBox
        Me.chCodigo = New System.Windows.Forms.CheckBox
        Me.txtCliente = New System.Windows.Forms.TextBox
        Me.chCliente = New System.Windows.Forms.CheckBox
        Me.chFechaInicio = New System.Windows.Forms.CheckBox
        Me.dtHasta = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtDesde = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.dgAlbaranes = New System.Windows.Forms.DataGridView
        Me.cNAlbaran = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cFecha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCliente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cOperario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cRepresentante = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cBaseImponible = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTipoIva = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cImporteIva = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTotal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNFactura = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNRepresentante = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbTotalFactura = New System.Windows.Forms.Label
        Me.lbTotalIva = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbTotalBase = New System.Windows.Forms.Label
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
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ToolStrip1.SuspendLayout()
        Me.frFiltro.SuspendLayout()
        Me.PanelLote.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgAlbaranes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnVer, Me.btnEliminar, Me.ToolStripSeparator2, Me.btnBuscar, Me.ToolStripSeparator3, Me.btnFacturar, Me.ToolStripSeparator4, Me.btnArchivar, Me.btnDesarchivar, Me.ToolStripSeparator5, Me.btnImprimir, Me.btnImprimir2, Me.btnEnviarTPV, Me.btnImprimirEtiq, Me.btnCambioNFactura})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1020, 25)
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
        'btnVer
        '
        Me.btnVer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnVer.Enabled = False
        Me.btnVer.Image = CType(resources.GetObject("btnVer.Image"), System.Drawing.Image)
        Me.btnVer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnVer.Name = "btnVer"
        Me.btnVer.Size = New System.Drawing.Size(23, 22)
        Me.btnVer.Tag = ""
        Me.btnVer.ToolTipText = "Ver (F3)"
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
        Me.btnBuscar.ToolTipText = "Buscar"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'btnFacturar
        '
        Me.btnFacturar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnFacturar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FacturarToolStripMenuItem, Me.FacturaciónAutomaticaToolStripMenuItem})
        Me.btnFacturar.Enabled = False
        Me.btnFacturar.Image = CType(resources.GetObject("btnFacturar.Image"), System.Drawing.Image)
        Me.btnFacturar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnFacturar.Name = "btnFacturar"
        Me.btnFacturar.Size = New System.Drawing.Size(29, 22)
        Me.btnFacturar.ToolTipText = "Facturar"
        '
        'FacturarToolStripMenuItem
        '
        Me.FacturarToolStripMenuItem.Name = "FacturarToolStripMenuItem"
        Me.FacturarToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.FacturarToolStripMenuItem.Text = "Facturar"
        '
        'FacturaciónAutomaticaToolStripMenuItem
        '
        Me.FacturaciónAutomaticaToolStripMenuItem.Name = "FacturaciónAutomaticaToolStripMenuItem"
        Me.FacturaciónAutomaticaToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.FacturaciónAutomaticaToolStripMenuItem.Text = "Facturación Automatica"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'btnArchivar
        '
        Me.btnArchivar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnArchivar.Enabled = False
        Me.btnArchivar.Image = CType(resources.GetObject("btnArchivar.Image"), System.Drawing.Image)
        Me.btnArchivar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnArchivar.Name = "btnArchivar"
        Me.btnArchivar.Size = New System.Drawing.Size(23, 22)
        Me.btnArchivar.ToolTipText = "Archivar"
        '
        'btnDesarchivar
        '
        Me.btnDesarchivar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDesarchivar.Enabled = False
        Me.btnDesarchivar.Image = CType(resources.GetObject("btnDesarchivar.Image"), System.Drawing.Image)
        Me.btnDesarchivar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDesarchivar.Name = "btnDesarchivar"
        Me.btnDesarchivar.Size = New System.Drawing.Size(23, 22)
        Me.btnDesarchivar.ToolTipText = "Desarchivar"
        Me.btnDesarchivar.Visible = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'btnImprimir
        '
        Me.btnImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimir.Text = "Imprimir"
        Me.btnImprimir.ToolTipText = "Imprimir Listado"
        '
        'btnImprimir2
        '
        Me.btnImprimir2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImprimirAlbaranesToolStripMenuItem, Me.ImprimirPackingListsToolStripMenuItem, Me.btnImprimirEtiquetasBultos})
        Me.btnImprimir2.Image = CType(resources.GetObject("btnImprimir2.Image"), System.Drawing.Image)
        Me.btnImprimir2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir2.Name = "btnImprimir2"
        Me.btnImprimir2.Size = New System.Drawing.Size(32, 22)
        Me.btnImprimir2.ToolTipText = "Imprimir Albaranes Seleccionadas"
        '
        'ImprimirAlbaranesToolStripMenuItem
        '
        Me.ImprimirAlbaranesToolStripMenuItem.Name = "ImprimirAlbaranesToolStripMenuItem"
        Me.ImprimirAlbaranesToolStripMenuItem.Size = New System.Drawing.Size(299, 22)
        Me.ImprimirAlbaranesToolStripMenuItem.Text = "Imprimir Albaranes"
        '
        'ImprimirPackingListsToolStripMenuItem
        '
        Me.ImprimirPackingListsToolStripMenuItem.Name = "ImprimirPackingListsToolStripMenuItem"
        Me.ImprimirPackingListsToolStripMenuItem.Size = New System.Drawing.Size(299, 22)
        Me.ImprimirPackingListsToolStripMenuItem.Text = "Imprimir Packing Lists"
        '
        'btnImprimirEtiquetasBultos
        '
        Me.btnImprimirEtiquetasBultos.Name = "btnImprimirEtiquetasBultos"
        Me.btnImprimirEtiquetasBultos.Size = New System.Drawing.Size(299, 22)
        Me.btnImprimirEtiquetasBultos.Text = "Imprimir Etiquetas de Transporte de Bultos"
        '
        'btnEnviarTPV
        '
        Me.btnEnviarTPV.Image = CType(resources.GetObject("btnEnviarTPV.Image"), System.Drawing.Image)
        Me.btnEnviarTPV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEnviarTPV.Name = "btnEnviarTPV"
        Me.btnEnviarTPV.Size = New System.Drawing.Size(23, 22)
        Me.btnEnviarTPV.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.btnEnviarTPV.ToolTipText = "Importar Ventas TPV"
        Me.btnEnviarTPV.Visible = False
        '
        'btnImprimirEtiq
        '
        Me.btnImprimirEtiq.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimirEtiq.Image = CType(resources.GetObject("btnImprimirEtiq.Image"), System.Drawing.Image)
        Me.btnImprimirEtiq.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimirEtiq.Name = "btnImprimirEtiq"
        Me.btnImprimirEtiq.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimirEtiq.Text = "Imprimir Etiq."
        Me.btnImprimirEtiq.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnImprimirEtiq.ToolTipText = "Añadir Etiquetas Articulos del Pedido a la Cola de Impresión"
        '
        'btnCambioNFactura
        '
        Me.btnCambioNFactura.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCambioNFactura.Image = CType(resources.GetObject("btnCambioNFactura.Image"), System.Drawing.Image)
        Me.btnCambioNFactura.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCambioNFactura.Name = "btnCambioNFactura"
        Me.btnCambioNFactura.Size = New System.Drawing.Size(23, 22)
        Me.btnCambioNFactura.ToolTipText = "Cambiar Fecha ó Num. de Factura"
        '
        'Timer1
        '
        Me.Timer1.Interval = 300
        '
        'frFiltro
        '
        Me.frFiltro.Controls.Add(Me.PanelLote)
        Me.frFiltro.Controls.Add(Me.chRepresentante)
        Me.frFiltro.Controls.Add(Me.btnBuscarRepresentante)
        Me.frFiltro.Controls.Add(Me.txtRepresentante)
        Me.frFiltro.Controls.Add(Me.txtNPreparacion)
        Me.frFiltro.Controls.Add(Me.ckNPreparacion)
        Me.frFiltro.Controls.Add(Me.chOperario)
        Me.frFiltro.Controls.Add(Me.btnBuscarOperario)
        Me.frFiltro.Controls.Add(Me.txtOperario)
        Me.frFiltro.Controls.Add(Me.btnBuscarCliente)
        Me.frFiltro.Controls.Add(Me.Panel1)
        Me.frFiltro.Controls.Add(Me.chFacturacion)
        Me.frFiltro.Controls.Add(Me.txtCodigo)
        Me.frFiltro.Controls.Add(Me.chCodigo)
        Me.frFiltro.Controls.Add(Me.txtCliente)
        Me.frFiltro.Controls.Add(Me.chCliente)
        Me.frFiltro.Controls.Add(Me.chFechaInicio)
        Me.frFiltro.Controls.Add(Me.dtHasta)
        Me.frFiltro.Controls.Add(Me.Label4)
        Me.frFiltro.Controls.Add(Me.dtDesde)
        Me.frFiltro.Controls.Add(Me.Label2)
        Me.frFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.frFiltro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frFiltro.Location = New System.Drawing.Point(0, 25)
        Me.frFiltro.Name = "frFiltro"
        Me.frFiltro.Size = New System.Drawing.Size(1020, 204)
        Me.frFiltro.TabIndex = 1
        Me.frFiltro.TabStop = False
        Me.frFiltro.Text = "Filtro"
        '
        'PanelLote
        '
        Me.PanelLote.Controls.Add(Me.txtNLote)
        Me.PanelLote.Controls.Add(Me.ckNLote)
        Me.PanelLote.Location = New System.Drawing.Point(382, 93)
        Me.PanelLote.Name = "PanelLote"
        Me.PanelLote.Size = New System.Drawing.Size(225, 27)
        Me.PanelLote.TabIndex = 167
        Me.PanelLote.Visible = False
        '
        'txtNLote
        '
        Me.txtNLote.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNLote.Location = New System.Drawing.Point(73, 3)
        Me.txtNLote.MaxLength = 150
        Me.txtNLote.Name = "txtNLote"
        Me.txtNLote.Size = New System.Drawing.Size(140, 21)
        Me.txtNLote.TabIndex = 10
        Me.txtNLote.Visible = False
        '
        'ckNLote
        '
        Me.ckNLote.AutoSize = True
        Me.ckNLote.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckNLote.Location = New System.Drawing.Point(2, 6)
        Me.ckNLote.Name = "ckNLote"
        Me.ckNLote.Size = New System.Drawing.Size(68, 17)
        Me.ckNLote.TabIndex = 9
        Me.ckNLote.Text = "Nº Lote"
        '
        'chRepresentante
        '
        Me.chRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chRepresentante.Location = New System.Drawing.Point(15, 149)
        Me.chRepresentante.Name = "chRepresentante"
        Me.chRepresentante.Size = New System.Drawing.Size(111, 19)
        Me.chRepresentante.TabIndex = 11
        Me.chRepresentante.Text = "Representante"
        '
        'btnBuscarRepresentante
        '
        Me.btnBuscarRepresentante.BackColor = System.Drawing.Color.White
        Me.btnBuscarRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarRepresentante.Image = CType(resources.GetObject("btnBuscarRepresentante.Image"), System.Drawing.Image)
        Me.btnBuscarRepresentante.Location = New System.Drawing.Point(601, 149)
        Me.btnBuscarRepresentante.Name = "btnBuscarRepresentante"
        Me.btnBuscarRepresentante.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarRepresentante.TabIndex = 166
        Me.ToolTip1.SetToolTip(Me.btnBuscarRepresentante, "Buscar Representante")
        Me.btnBuscarRepresentante.UseVisualStyleBackColor = False
        Me.btnBuscarRepresentante.Visible = False
        '
        'txtRepresentante
        '
        Me.txtRepresentante.Location = New System.Drawing.Point(132, 149)
        Me.txtRepresentante.MaxLength = 150
        Me.txtRepresentante.Name = "txtRepresentante"
        Me.txtRepresentante.Size = New System.Drawing.Size(463, 21)
        Me.txtRepresentante.TabIndex = 12
        Me.txtRepresentante.Visible = False
        '
        'txtNPreparacion
        '
        Me.txtNPreparacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNPreparacion.Location = New System.Drawing.Point(132, 96)
        Me.txtNPreparacion.MaxLength = 150
        Me.txtNPreparacion.Name = "txtNPreparacion"
        Me.txtNPreparacion.Size = New System.Drawing.Size(93, 21)
        Me.txtNPreparacion.TabIndex = 8
        Me.txtNPreparacion.Visible = False
        '
        'ckNPreparacion
        '
        Me.ckNPreparacion.AutoSize = True
        Me.ckNPreparacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckNPreparacion.Location = New System.Drawing.Point(15, 99)
        Me.ckNPreparacion.Name = "ckNPreparacion"
        Me.ckNPreparacion.Size = New System.Drawing.Size(112, 17)
        Me.ckNPreparacion.TabIndex = 7
        Me.ckNPreparacion.Text = "Nº Preparación"
        '
        'chOperario
        '
        Me.chOperario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chOperario.Location = New System.Drawing.Point(15, 123)
        Me.chOperario.Name = "chOperario"
        Me.chOperario.Size = New System.Drawing.Size(87, 19)
        Me.chOperario.TabIndex = 9
        Me.chOperario.Text = "Operario"
        '
        'btnBuscarOperario
        '
        Me.btnBuscarOperario.BackColor = System.Drawing.Color.White
        Me.btnBuscarOperario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarOperario.Image = CType(resources.GetObject("btnBuscarOperario.Image"), System.Drawing.Image)
        Me.btnBuscarOperario.Location = New System.Drawing.Point(601, 123)
        Me.btnBuscarOperario.Name = "btnBuscarOperario"
        Me.btnBuscarOperario.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarOperario.TabIndex = 163
        Me.ToolTip1.SetToolTip(Me.btnBuscarOperario, "Buscar Operario")
        Me.btnBuscarOperario.UseVisualStyleBackColor = False
        Me.btnBuscarOperario.Visible = False
        '
        'txtOperario
        '
        Me.txtOperario.Location = New System.Drawing.Point(132, 123)
        Me.txtOperario.MaxLength = 150
        Me.txtOperario.Name = "txtOperario"
        Me.txtOperario.Size = New System.Drawing.Size(463, 21)
        Me.txtOperario.TabIndex = 10
        Me.txtOperario.Visible = False
        '
        'btnBuscarCliente
        '
        Me.btnBuscarCliente.BackColor = System.Drawing.Color.White
        Me.btnBuscarCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCliente.Image = CType(resources.GetObject("btnBuscarCliente.Image"), System.Drawing.Image)
        Me.btnBuscarCliente.Location = New System.Drawing.Point(601, 21)
        Me.btnBuscarCliente.Name = "btnBuscarCliente"
        Me.btnBuscarCliente.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarCliente.TabIndex = 156
        Me.ToolTip1.SetToolTip(Me.btnBuscarCliente, "Buscar Cliente")
        Me.btnBuscarCliente.UseVisualStyleBackColor = False
        Me.btnBuscarCliente.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnArchivado)
        Me.Panel1.Controls.Add(Me.btnNoArchivado)
        Me.Panel1.Controls.Add(Me.btnFiltrar)
        Me.Panel1.Location = New System.Drawing.Point(676, 132)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(151, 66)
        Me.Panel1.TabIndex = 12
        Me.Panel1.TabStop = False
        '
        'btnArchivado
        '
        Me.btnArchivado.BackColor = System.Drawing.Color.White
        Me.btnArchivado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArchivado.Image = CType(resources.GetObject("btnArchivado.Image"), System.Drawing.Image)
        Me.btnArchivado.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnArchivado.Location = New System.Drawing.Point(97, 17)
        Me.btnArchivado.Name = "btnArchivado"
        Me.btnArchivado.Size = New System.Drawing.Size(40, 36)
        Me.btnArchivado.TabIndex = 1
        Me.btnArchivado.UseVisualStyleBackColor = False
        '
        'btnNoArchivado
        '
        Me.btnNoArchivado.BackColor = System.Drawing.Color.White
        Me.btnNoArchivado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNoArchivado.Image = CType(resources.GetObject("btnNoArchivado.Image"), System.Drawing.Image)
        Me.btnNoArchivado.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnNoArchivado.Location = New System.Drawing.Point(97, 16)
        Me.btnNoArchivado.Name = "btnNoArchivado"
        Me.btnNoArchivado.Size = New System.Drawing.Size(40, 36)
        Me.btnNoArchivado.TabIndex = 2
        Me.btnNoArchivado.UseVisualStyleBackColor = False
        Me.btnNoArchivado.Visible = False
        '
        'btnFiltrar
        '
        Me.btnFiltrar.BackColor = System.Drawing.Color.White
        Me.btnFiltrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Image = CType(resources.GetObject("btnFiltrar.Image"), System.Drawing.Image)
        Me.btnFiltrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrar.Location = New System.Drawing.Point(16, 28)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(75, 25)
        Me.btnFiltrar.TabIndex = 0
        Me.btnFiltrar.TabStop = False
        Me.btnFiltrar.Text = "Filtrar"
        Me.btnFiltrar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFiltrar.UseVisualStyleBackColor = False
        Me.btnFiltrar.Visible = False
        '
        'chFacturacion
        '
        Me.chFacturacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFacturacion.Location = New System.Drawing.Point(15, 176)
        Me.chFacturacion.Name = "chFacturacion"
        Me.chFacturacion.Size = New System.Drawing.Size(181, 15)
        Me.chFacturacion.TabIndex = 13
        Me.chFacturacion.Text = "Mostrar alb. facturados"
        '
        'txtCodigo
        '
        Me.txtCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(132, 69)
        Me.txtCodigo.MaxLength = 150
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(93, 21)
        Me.txtCodigo.TabIndex = 6
        Me.txtCodigo.Visible = False
        '
        'chCodigo
        '
        Me.chCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCodigo.Location = New System.Drawing.Point(15, 72)
        Me.chCodigo.Name = "chCodigo"
        Me.chCodigo.Size = New System.Drawing.Size(90, 15)
        Me.chCodigo.TabIndex = 5
        Me.chCodigo.Text = "Nº Albarán"
        '
        'txtCliente
        '
        Me.txtCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCliente.Location = New System.Drawing.Point(132, 21)
        Me.txtCliente.MaxLength = 150
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(463, 21)
        Me.txtCliente.TabIndex = 1
        Me.txtCliente.Visible = False
        '
        'chCliente
        '
        Me.chCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCliente.Location = New System.Drawing.Point(15, 24)
        Me.chCliente.Name = "chCliente"
        Me.chCliente.Size = New System.Drawing.Size(87, 15)
        Me.chCliente.TabIndex = 0
        Me.chCliente.Text = "Cliente"
        '
        'chFechaInicio
        '
        Me.chFechaInicio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFechaInicio.Location = New System.Drawing.Point(15, 48)
        Me.chFechaInicio.Name = "chFechaInicio"
        Me.chFechaInicio.Size = New System.Drawing.Size(90, 15)
        Me.chFechaInicio.TabIndex = 2
        Me.chFechaInicio.Text = "Fecha"
        '
        'dtHasta
        '
        Me.dtHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta.Location = New System.Drawing.Point(342, 45)
        Me.dtHasta.Name = "dtHasta"
        Me.dtHasta.Size = New System.Drawing.Size(95, 21)
        Me.dtHasta.TabIndex = 4
        Me.dtHasta.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(288, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 15)
        Me.Label4.TabIndex = 149
        Me.Label4.Text = "Hasta:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label4.Visible = False
        '
        'dtDesde
        '
        Me.dtDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde.Location = New System.Drawing.Point(189, 45)
        Me.dtDesde.Name = "dtDesde"
        Me.dtDesde.Size = New System.Drawing.Size(95, 21)
        Me.dtDesde.TabIndex = 3
        Me.dtDesde.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(135, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 15)
        Me.Label2.TabIndex = 147
        Me.Label2.Text = "Desde:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label2.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.dgAlbaranes)
        Me.GroupBox3.Controls.Add(Me.GroupBox2)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 229)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1020, 449)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Albaranes"
        '
        'dgAlbaranes
        '
        Me.dgAlbaranes.AllowUserToAddRows = False
        Me.dgAlbaranes.AllowUserToDeleteRows = False
        Me.dgAlbaranes.AllowUserToResizeRows = False
        Me.dgAlbaranes.BackgroundColor = System.Drawing.Color.White
        Me.dgAlbaranes.ColumnHeadersHeight = 24
        Me.dgAlbaranes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgAlbaranes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNAlbaran, Me.cFecha, Me.cCliente, Me.cOperario, Me.cRepresentante, Me.cBaseImponible, Me.cTipoIva, Me.cImporteIva, Me.cTotal, Me.cNFactura, Me.cCantidad, Me.cNRepresentante})
        Me.dgAlbaranes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgAlbaranes.Location = New System.Drawing.Point(3, 17)
        Me.dgAlbaranes.Name = "dgAlbaranes"
        Me.dgAlbaranes.ReadOnly = True
        Me.dgAlbaranes.RowHeadersVisible = False
        Me.dgAlbaranes.RowTemplate.Height = 18
        Me.dgAlbaranes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgAlbaranes.ShowEditingIcon = False
        Me.dgAlbaranes.Size = New System.Drawing.Size(1014, 381)
        Me.dgAlbaranes.TabIndex = 5
        '
        'cNAlbaran
        '
        Me.cNAlbaran.HeaderText = "Nº Albarán"
        Me.cNAlbaran.Name = "cNAlbaran"
        Me.cNAlbaran.ReadOnly = True
        Me.cNAlbaran.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cNAlbaran.Width = 80
        '
        'cFecha
        '
        Me.cFecha.HeaderText = "Fecha"
        Me.cFecha.Name = "cFecha"
        Me.cFecha.ReadOnly = True
        Me.cFecha.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cFecha.Width = 80
        '
        'cCliente
        '
        Me.cCliente.HeaderText = "Cliente"
        Me.cCliente.Name = "cCliente"
        Me.cCliente.ReadOnly = True
        Me.cCliente.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cCliente.Width = 200
        '
        'cOperario
        '
        Me.cOperario.HeaderText = "Operario"
        Me.cOperario.Name = "cOperario"
        Me.cOperario.ReadOnly = True
        '
        'cRepresentante
        '
        Me.cRepresentante.HeaderText = "Representante"
        Me.cRepresentante.Name = "cRepresentante"
        Me.cRepresentante.ReadOnly = True
        Me.cRepresentante.Width = 120
        '
        'cBaseImponible
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cBaseImponible.DefaultCellStyle = DataGridViewCellStyle39
        Me.cBaseImponible.HeaderText = "B. Imponible"
        Me.cBaseImponible.Name = "cBaseImponible"
        Me.cBaseImponible.ReadOnly = True
        Me.cBaseImponible.Width = 95
        '
        'cTipoIva
        '
        Me.cTipoIva.HeaderText = "Tipo Iva"
        Me.cTipoIva.Name = "cTipoIva"
        Me.cTipoIva.ReadOnly = True
        Me.cTipoIva.Width = 90
        '
        'cImporteIva
        '
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImporteIva.DefaultCellStyle = DataGridViewCellStyle40
        Me.cImporteIva.HeaderText = "Importe Iva"
        Me.cImporteIva.Name = "cImporteIva"
        Me.cImporteIva.ReadOnly = True
        Me.cImporteIva.Width = 90
        '
        'cTotal
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cTotal.DefaultCellStyle = DataGridViewCellStyle41
        Me.cTotal.HeaderText = "Total"
        Me.cTotal.Name = "cTotal"
        Me.cTotal.ReadOnly = True
        Me.cTotal.Width = 90
        '
        'cNFactura
        '
        Me.cNFactura.HeaderText = "Nº Factura"
        Me.cNFactura.Name = "cNFactura"
        Me.cNFactura.ReadOnly = True
        Me.cNFactura.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cNFactura.Width = 80
        '
        'cCantidad
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidad.DefaultCellStyle = DataGridViewCellStyle42
        Me.cCantidad.HeaderText = "Cant."
        Me.cCantidad.Name = "cCantidad"
        Me.cCantidad.ReadOnly = True
        Me.cCantidad.Width = 70
        '
        'cNRepresentante
        '
        Me.cNRepresentante.HeaderText = "Nº Representante"
        Me.cNRepresentante.Name = "cNRepresentante"
        Me.cNRepresentante.ReadOnly = True
        Me.cNRepresentante.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.lbTotalFactura)
        Me.GroupBox2.Controls.Add(Me.lbTotalIva)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.lbTotalBase)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(3, 398)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1014, 48)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(553, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 13)
        Me.Label8.TabIndex = 170
        Me.Label8.Text = "Total IVA:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalFactura
        '
        Me.lbTotalFactura.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalFactura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalFactura.Location = New System.Drawing.Point(848, 17)
        Me.lbTotalFactura.Name = "lbTotalFactura"
        Me.lbTotalFactura.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalFactura.TabIndex = 165
        Me.lbTotalFactura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbTotalIva
        '
        Me.lbTotalIva.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalIva.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalIva.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalIva.Location = New System.Drawing.Point(624, 17)
        Me.lbTotalIva.Name = "lbTotalIva"
        Me.lbTotalIva.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalIva.TabIndex = 169
        Me.lbTotalIva.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(741, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 13)
        Me.Label6.TabIndex = 166
        Me.Label6.Text = "Total Albaranes:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(300, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(133, 13)
        Me.Label5.TabIndex = 168
        Me.Label5.Text = "Total Base Imponible:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalBase
        '
        Me.lbTotalBase.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalBase.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalBase.Location = New System.Drawing.Point(439, 17)
        Me.lbTotalBase.Name = "lbTotalBase"
        Me.lbTotalBase.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalBase.TabIndex = 167
        Me.lbTotalBase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº Albarán"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Fecha"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Cliente"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Operario"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Representante"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 120
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn6.HeaderText = "B. Imponible"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 95
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Tipo Iva"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 90
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn8.HeaderText = "Importe Iva"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 90
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn9.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 90
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Nº Factura"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle46
        Me.DataGridViewTextBoxColumn11.HeaderText = "Cant."
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 70
        '
        'frmAlbaranes
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 678)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.frFiltro)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmAlbaranes"
        Me.Text = "Albaranes"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.frFiltro.ResumeLayout(False)
        Me.frFiltro.PerformLayout()
        Me.PanelLote.ResumeLayout(False)
        Me.PanelLote.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.dgAlbaranes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnVer As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnArchivar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDesarchivar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents frFiltro As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnArchivado As System.Windows.Forms.Button
    Friend WithEvents btnNoArchivado As System.Windows.Forms.Button
    Friend WithEvents btnFiltrar As System.Windows.Forms.Button
    Friend WithEvents chFacturacion As System.Windows.Forms.CheckBox
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents chCodigo As System.Windows.Forms.CheckBox
    Friend WithEvents txtCliente As System.Windows.Forms.TextBox
    Friend WithEvents chCliente As System.Windows.Forms.CheckBox
    Friend WithEvents chFechaInicio As System.Windows.Forms.CheckBox
    Friend WithEvents dtHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnBuscarCliente As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chOperario As System.Windows.Forms.CheckBox
    Friend WithEvents btnBuscarOperario As System.Windows.Forms.Button
    Friend WithEvents txtOperario As System.Windows.Forms.TextBox
    Friend WithEvents btnEnviarTPV As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtNPreparacion As System.Windows.Forms.TextBox
    Friend WithEvents ckNPreparacion As System.Windows.Forms.CheckBox
    Friend WithEvents chRepresentante As System.Windows.Forms.CheckBox
    Friend WithEvents btnBuscarRepresentante As System.Windows.Forms.Button
    Friend WithEvents txtRepresentante As System.Windows.Forms.TextBox
    Friend WithEvents dgAlbaranes As System.Windows.Forms.DataGridView
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbTotalIva As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbTotalBase As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbTotalFactura As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnFacturar As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents FacturarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FacturaciónAutomaticaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnImprimirEtiq As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnImprimir2 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ImprimirAlbaranesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImprimirPackingListsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnCambioNFactura As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnImprimirEtiquetasBultos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelLote As System.Windows.Forms.Panel
    Friend WithEvents txtNLote As System.Windows.Forms.TextBox
    Friend WithEvents ckNLote As System.Windows.Forms.CheckBox
    Friend WithEvents cNAlbaran As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cOperario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cRepresentante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cBaseImponible As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTipoIva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteIva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNFactura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNRepresentante As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
