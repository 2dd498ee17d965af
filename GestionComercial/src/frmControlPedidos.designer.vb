Partial Class frmControlPedidos
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmControlPedidos))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton()
        Me.btnVer = New System.Windows.Forms.ToolStripButton()
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnPrepararPedidos = New System.Windows.Forms.ToolStripButton()
        Me.btnAlbaranar = New System.Windows.Forms.ToolStripButton()
        Me.Separador1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnGenerarPedidosCompraYOrdenes = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnArchivar = New System.Windows.Forms.ToolStripButton()
        Me.btnDesarchivar = New System.Windows.Forms.ToolStripButton()
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton()
        Me.btnImprimir2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ImprimirPedidosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnviarPorCorreoComoPDFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnImprimirMateriasPrimas = New System.Windows.Forms.ToolStripButton()
        Me.btnImprimirEtiq = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnImportarPedidosPDA = New System.Windows.Forms.ToolStripButton()
        Me.btnExportarPedido = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnActualizarPreciosYComisionesPedidos = New System.Windows.Forms.ToolStripButton()
        Me.btnPedidosEDI = New System.Windows.Forms.ToolStripButton()
        Me.btnCambiarEstado = New System.Windows.Forms.ToolStripButton()
        Me.gbOrdenes = New System.Windows.Forms.GroupBox()
        Me.Tabla = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsAbrir = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsEliminar = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsAnalizarDisponibilidad = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnCopiar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSeleccionarTodo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelImporteDisponible = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbTotalImporteDisponible = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lbTotalImporte = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbTotalImportePendiente = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnArchivado = New System.Windows.Forms.Button()
        Me.btnNoArchivado = New System.Windows.Forms.Button()
        Me.btnBuscarOperario = New System.Windows.Forms.Button()
        Me.btnFiltrar = New System.Windows.Forms.Button()
        Me.btnBuscarCliente = New System.Windows.Forms.Button()
        Me.btnBuscarRepresentante = New System.Windows.Forms.Button()
        Me.btnAnalizarDisponibilidadPedidos = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cbEstado = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.chFechaCreacion = New System.Windows.Forms.CheckBox()
        Me.pFechaPedido = New System.Windows.Forms.Panel()
        Me.dtFechaCFin = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dtFechaCIni = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chFechaFinalizacion = New System.Windows.Forms.CheckBox()
        Me.pFechaEntrega = New System.Windows.Forms.Panel()
        Me.dtFechaFFin = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtFechaFIni = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtOperario = New System.Windows.Forms.TextBox()
        Me.txtCliente = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtNPedidoCliente = New System.Windows.Forms.TextBox()
        Me.gbFiltro = New System.Windows.Forms.GroupBox()
        Me.pNormal = New System.Windows.Forms.Panel()
        Me.chVerDisponibilidad = New System.Windows.Forms.CheckBox()
        Me.pPrioridad = New System.Windows.Forms.Panel()
        Me.lbUltimoAnalisis = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cbTarifa = New System.Windows.Forms.ComboBox()
        Me.txtRepresentante = New System.Windows.Forms.TextBox()
        Me.lbLabelRepresentante = New System.Windows.Forms.Label()
        Me.BarraEstado = New System.Windows.Forms.StatusStrip()
        Me.lbProgreso = New System.Windows.Forms.ToolStripStatusLabel()
        Me.BarraProgreso = New System.Windows.Forms.ToolStripProgressBar()
        Me.buscarDirectorio = New System.Windows.Forms.FolderBrowserDialog()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNPedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNPedidoCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaEntrega = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cEstado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cOperario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cRepresentante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImporteTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImportePendiente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImpDisp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cDisponible = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnDuplicar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1.SuspendLayout()
        Me.gbOrdenes.SuspendLayout()
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelImporteDisponible.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pFechaPedido.SuspendLayout()
        Me.pFechaEntrega.SuspendLayout()
        Me.gbFiltro.SuspendLayout()
        Me.pNormal.SuspendLayout()
        Me.pPrioridad.SuspendLayout()
        Me.BarraEstado.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnVer, Me.btnEliminar, Me.btnDuplicar, Me.ToolStripSeparator2, Me.btnPrepararPedidos, Me.btnAlbaranar, Me.Separador1, Me.btnGenerarPedidosCompraYOrdenes, Me.ToolStripSeparator3, Me.btnArchivar, Me.btnDesarchivar, Me.btnImprimir, Me.btnImprimir2, Me.btnImprimirMateriasPrimas, Me.btnImprimirEtiq, Me.ToolStripSeparator4, Me.btnImportarPedidosPDA, Me.btnExportarPedido, Me.ToolStripSeparator7, Me.btnActualizarPreciosYComisionesPedidos, Me.btnPedidosEDI, Me.btnCambiarEstado})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(1077, 25)
        Me.ToolStrip1.TabIndex = 2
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
        Me.btnVer.ToolTipText = "Abrir (F3)"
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
        'btnPrepararPedidos
        '
        Me.btnPrepararPedidos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPrepararPedidos.Image = CType(resources.GetObject("btnPrepararPedidos.Image"), System.Drawing.Image)
        Me.btnPrepararPedidos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPrepararPedidos.Name = "btnPrepararPedidos"
        Me.btnPrepararPedidos.Size = New System.Drawing.Size(23, 22)
        Me.btnPrepararPedidos.Text = "Preparar Pedidos en Almacén"
        '
        'btnAlbaranar
        '
        Me.btnAlbaranar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAlbaranar.Image = CType(resources.GetObject("btnAlbaranar.Image"), System.Drawing.Image)
        Me.btnAlbaranar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAlbaranar.Name = "btnAlbaranar"
        Me.btnAlbaranar.Size = New System.Drawing.Size(23, 22)
        Me.btnAlbaranar.Text = "Albaranar"
        '
        'Separador1
        '
        Me.Separador1.Name = "Separador1"
        Me.Separador1.Size = New System.Drawing.Size(6, 25)
        '
        'btnGenerarPedidosCompraYOrdenes
        '
        Me.btnGenerarPedidosCompraYOrdenes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnGenerarPedidosCompraYOrdenes.Image = CType(resources.GetObject("btnGenerarPedidosCompraYOrdenes.Image"), System.Drawing.Image)
        Me.btnGenerarPedidosCompraYOrdenes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGenerarPedidosCompraYOrdenes.Name = "btnGenerarPedidosCompraYOrdenes"
        Me.btnGenerarPedidosCompraYOrdenes.Size = New System.Drawing.Size(23, 22)
        Me.btnGenerarPedidosCompraYOrdenes.Text = "ToolStripButton1"
        Me.btnGenerarPedidosCompraYOrdenes.ToolTipText = "Generar Pedidos de Compra y Ordenes de Producción de Artículos de los Pedidos Sele" & _
            "ccionados"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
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
        'btnImprimir
        '
        Me.btnImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimir.ToolTipText = "Imprimir"
        '
        'btnImprimir2
        '
        Me.btnImprimir2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImprimirPedidosToolStripMenuItem, Me.ExportarToolStripMenuItem, Me.EnviarPorCorreoComoPDFToolStripMenuItem})
        Me.btnImprimir2.Image = CType(resources.GetObject("btnImprimir2.Image"), System.Drawing.Image)
        Me.btnImprimir2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir2.Name = "btnImprimir2"
        Me.btnImprimir2.Size = New System.Drawing.Size(29, 22)
        Me.btnImprimir2.ToolTipText = "Imprimir Pedidos"
        '
        'ImprimirPedidosToolStripMenuItem
        '
        Me.ImprimirPedidosToolStripMenuItem.Name = "ImprimirPedidosToolStripMenuItem"
        Me.ImprimirPedidosToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.ImprimirPedidosToolStripMenuItem.Text = "Imprimir Pedidos"
        '
        'ExportarToolStripMenuItem
        '
        Me.ExportarToolStripMenuItem.Name = "ExportarToolStripMenuItem"
        Me.ExportarToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.ExportarToolStripMenuItem.Text = "Exportar a PDF"
        '
        'EnviarPorCorreoComoPDFToolStripMenuItem
        '
        Me.EnviarPorCorreoComoPDFToolStripMenuItem.Name = "EnviarPorCorreoComoPDFToolStripMenuItem"
        Me.EnviarPorCorreoComoPDFToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.EnviarPorCorreoComoPDFToolStripMenuItem.Text = "Enviar por correo como PDF"
        '
        'btnImprimirMateriasPrimas
        '
        Me.btnImprimirMateriasPrimas.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimirMateriasPrimas.Image = CType(resources.GetObject("btnImprimirMateriasPrimas.Image"), System.Drawing.Image)
        Me.btnImprimirMateriasPrimas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimirMateriasPrimas.Name = "btnImprimirMateriasPrimas"
        Me.btnImprimirMateriasPrimas.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimirMateriasPrimas.Text = "Imprimir Materias Primas Necesarias"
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
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'btnImportarPedidosPDA
        '
        Me.btnImportarPedidosPDA.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImportarPedidosPDA.Image = CType(resources.GetObject("btnImportarPedidosPDA.Image"), System.Drawing.Image)
        Me.btnImportarPedidosPDA.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImportarPedidosPDA.Name = "btnImportarPedidosPDA"
        Me.btnImportarPedidosPDA.Size = New System.Drawing.Size(23, 22)
        Me.btnImportarPedidosPDA.Text = "Importar Pedidos desde PDA's"
        '
        'btnExportarPedido
        '
        Me.btnExportarPedido.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnExportarPedido.Image = CType(resources.GetObject("btnExportarPedido.Image"), System.Drawing.Image)
        Me.btnExportarPedido.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExportarPedido.Name = "btnExportarPedido"
        Me.btnExportarPedido.Size = New System.Drawing.Size(23, 22)
        Me.btnExportarPedido.Text = "Enviar los Pedidos por Correo Electrónico"
        Me.btnExportarPedido.Visible = False
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'btnActualizarPreciosYComisionesPedidos
        '
        Me.btnActualizarPreciosYComisionesPedidos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnActualizarPreciosYComisionesPedidos.Image = CType(resources.GetObject("btnActualizarPreciosYComisionesPedidos.Image"), System.Drawing.Image)
        Me.btnActualizarPreciosYComisionesPedidos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnActualizarPreciosYComisionesPedidos.Name = "btnActualizarPreciosYComisionesPedidos"
        Me.btnActualizarPreciosYComisionesPedidos.Size = New System.Drawing.Size(23, 22)
        Me.btnActualizarPreciosYComisionesPedidos.ToolTipText = "Actualizar Precios y Comisiones de los Pedidos Seleccionados"
        '
        'btnPedidosEDI
        '
        Me.btnPedidosEDI.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPedidosEDI.Image = CType(resources.GetObject("btnPedidosEDI.Image"), System.Drawing.Image)
        Me.btnPedidosEDI.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPedidosEDI.Name = "btnPedidosEDI"
        Me.btnPedidosEDI.Size = New System.Drawing.Size(23, 22)
        Me.btnPedidosEDI.Text = "ToolStripButton1"
        Me.btnPedidosEDI.ToolTipText = "Importar Pedidos EDI"
        '
        'btnCambiarEstado
        '
        Me.btnCambiarEstado.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCambiarEstado.Image = CType(resources.GetObject("btnCambiarEstado.Image"), System.Drawing.Image)
        Me.btnCambiarEstado.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCambiarEstado.Name = "btnCambiarEstado"
        Me.btnCambiarEstado.Size = New System.Drawing.Size(23, 22)
        Me.btnCambiarEstado.Text = "Cambiar Estado Pedidos de Importado a Pendiente"
        '
        'gbOrdenes
        '
        Me.gbOrdenes.Controls.Add(Me.Tabla)
        Me.gbOrdenes.Controls.Add(Me.Panel1)
        Me.gbOrdenes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbOrdenes.Location = New System.Drawing.Point(0, 273)
        Me.gbOrdenes.Name = "gbOrdenes"
        Me.gbOrdenes.Size = New System.Drawing.Size(1077, 414)
        Me.gbOrdenes.TabIndex = 3
        Me.gbOrdenes.TabStop = False
        Me.gbOrdenes.Text = "Pedidos"
        '
        'Tabla
        '
        Me.Tabla.AllowUserToAddRows = False
        Me.Tabla.AllowUserToDeleteRows = False
        Me.Tabla.AllowUserToOrderColumns = True
        Me.Tabla.AllowUserToResizeRows = False
        Me.Tabla.BackgroundColor = System.Drawing.Color.White
        Me.Tabla.ColumnHeadersHeight = 24
        Me.Tabla.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNPedido, Me.cNPedidoCliente, Me.cFecha, Me.cFechaEntrega, Me.cCliente, Me.cNCliente, Me.cEstado, Me.cOperario, Me.cRepresentante, Me.cImporteTotal, Me.cImportePendiente, Me.cImpDisp, Me.cDisponible})
        Me.Tabla.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Location = New System.Drawing.Point(3, 17)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.ReadOnly = True
        Me.Tabla.RowHeadersVisible = False
        Me.Tabla.RowTemplate.Height = 18
        Me.Tabla.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Tabla.ShowEditingIcon = False
        Me.Tabla.Size = New System.Drawing.Size(1071, 359)
        Me.Tabla.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsAbrir, Me.tsEliminar, Me.tsAnalizarDisponibilidad, Me.ToolStripSeparator6, Me.btnCopiar, Me.ToolStripSeparator5, Me.btnSeleccionarTodo})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(221, 126)
        '
        'tsAbrir
        '
        Me.tsAbrir.Image = CType(resources.GetObject("tsAbrir.Image"), System.Drawing.Image)
        Me.tsAbrir.Name = "tsAbrir"
        Me.tsAbrir.ShortcutKeyDisplayString = "F3"
        Me.tsAbrir.Size = New System.Drawing.Size(220, 22)
        Me.tsAbrir.Text = "Abrir"
        '
        'tsEliminar
        '
        Me.tsEliminar.Image = CType(resources.GetObject("tsEliminar.Image"), System.Drawing.Image)
        Me.tsEliminar.Name = "tsEliminar"
        Me.tsEliminar.ShortcutKeyDisplayString = "F5"
        Me.tsEliminar.Size = New System.Drawing.Size(220, 22)
        Me.tsEliminar.Text = "Eliminar"
        '
        'tsAnalizarDisponibilidad
        '
        Me.tsAnalizarDisponibilidad.Image = CType(resources.GetObject("tsAnalizarDisponibilidad.Image"), System.Drawing.Image)
        Me.tsAnalizarDisponibilidad.Name = "tsAnalizarDisponibilidad"
        Me.tsAnalizarDisponibilidad.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.tsAnalizarDisponibilidad.Size = New System.Drawing.Size(220, 22)
        Me.tsAnalizarDisponibilidad.Text = "Analizar Disponibilidad"
        Me.tsAnalizarDisponibilidad.Visible = False
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(217, 6)
        '
        'btnCopiar
        '
        Me.btnCopiar.Image = CType(resources.GetObject("btnCopiar.Image"), System.Drawing.Image)
        Me.btnCopiar.Name = "btnCopiar"
        Me.btnCopiar.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.btnCopiar.Size = New System.Drawing.Size(220, 22)
        Me.btnCopiar.Text = "Copiar"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(217, 6)
        '
        'btnSeleccionarTodo
        '
        Me.btnSeleccionarTodo.Image = CType(resources.GetObject("btnSeleccionarTodo.Image"), System.Drawing.Image)
        Me.btnSeleccionarTodo.Name = "btnSeleccionarTodo"
        Me.btnSeleccionarTodo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.btnSeleccionarTodo.Size = New System.Drawing.Size(220, 22)
        Me.btnSeleccionarTodo.Text = "Seleccionar Todo"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PanelImporteDisponible)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.lbTotalImporte)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.lbTotalImportePendiente)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(3, 376)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1071, 35)
        Me.Panel1.TabIndex = 1
        '
        'PanelImporteDisponible
        '
        Me.PanelImporteDisponible.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelImporteDisponible.Controls.Add(Me.Label12)
        Me.PanelImporteDisponible.Controls.Add(Me.lbTotalImporteDisponible)
        Me.PanelImporteDisponible.Location = New System.Drawing.Point(750, 6)
        Me.PanelImporteDisponible.Name = "PanelImporteDisponible"
        Me.PanelImporteDisponible.Size = New System.Drawing.Size(302, 28)
        Me.PanelImporteDisponible.TabIndex = 4
        Me.PanelImporteDisponible.Visible = False
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(153, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Total Importe Disponible:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalImporteDisponible
        '
        Me.lbTotalImporteDisponible.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTotalImporteDisponible.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalImporteDisponible.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalImporteDisponible.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalImporteDisponible.Location = New System.Drawing.Point(167, 2)
        Me.lbTotalImporteDisponible.Name = "lbTotalImporteDisponible"
        Me.lbTotalImporteDisponible.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalImporteDisponible.TabIndex = 1
        Me.lbTotalImporteDisponible.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(243, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(90, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Total Importe:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalImporte
        '
        Me.lbTotalImporte.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTotalImporte.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalImporte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalImporte.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalImporte.Location = New System.Drawing.Point(339, 8)
        Me.lbTotalImporte.Name = "lbTotalImporte"
        Me.lbTotalImporte.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalImporte.TabIndex = 1
        Me.lbTotalImporte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(464, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Total Importe Pendiente:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalImportePendiente
        '
        Me.lbTotalImportePendiente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTotalImportePendiente.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalImportePendiente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalImportePendiente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalImportePendiente.Location = New System.Drawing.Point(620, 8)
        Me.lbTotalImportePendiente.Name = "lbTotalImportePendiente"
        Me.lbTotalImportePendiente.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalImportePendiente.TabIndex = 3
        Me.lbTotalImportePendiente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnArchivado
        '
        Me.btnArchivado.BackColor = System.Drawing.Color.White
        Me.btnArchivado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArchivado.Image = CType(resources.GetObject("btnArchivado.Image"), System.Drawing.Image)
        Me.btnArchivado.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnArchivado.Location = New System.Drawing.Point(2, 3)
        Me.btnArchivado.Name = "btnArchivado"
        Me.btnArchivado.Size = New System.Drawing.Size(40, 37)
        Me.btnArchivado.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.btnArchivado, "Ver Ordenes Archivadas")
        Me.btnArchivado.UseVisualStyleBackColor = False
        '
        'btnNoArchivado
        '
        Me.btnNoArchivado.BackColor = System.Drawing.Color.White
        Me.btnNoArchivado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNoArchivado.Image = CType(resources.GetObject("btnNoArchivado.Image"), System.Drawing.Image)
        Me.btnNoArchivado.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnNoArchivado.Location = New System.Drawing.Point(3, 1)
        Me.btnNoArchivado.Name = "btnNoArchivado"
        Me.btnNoArchivado.Size = New System.Drawing.Size(40, 38)
        Me.btnNoArchivado.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.btnNoArchivado, "VEr Ordenes No Archivadas")
        Me.btnNoArchivado.UseVisualStyleBackColor = False
        Me.btnNoArchivado.Visible = False
        '
        'btnBuscarOperario
        '
        Me.btnBuscarOperario.BackColor = System.Drawing.Color.White
        Me.btnBuscarOperario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarOperario.Image = CType(resources.GetObject("btnBuscarOperario.Image"), System.Drawing.Image)
        Me.btnBuscarOperario.Location = New System.Drawing.Point(486, 144)
        Me.btnBuscarOperario.Name = "btnBuscarOperario"
        Me.btnBuscarOperario.Size = New System.Drawing.Size(27, 22)
        Me.btnBuscarOperario.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.btnBuscarOperario, "Buscar Operario")
        Me.btnBuscarOperario.UseVisualStyleBackColor = True
        '
        'btnFiltrar
        '
        Me.btnFiltrar.BackColor = System.Drawing.Color.White
        Me.btnFiltrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Image = CType(resources.GetObject("btnFiltrar.Image"), System.Drawing.Image)
        Me.btnFiltrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrar.Location = New System.Drawing.Point(545, 168)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(83, 25)
        Me.btnFiltrar.TabIndex = 18
        Me.btnFiltrar.TabStop = False
        Me.btnFiltrar.Text = "Filtrar"
        Me.btnFiltrar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnFiltrar, "Buscar")
        Me.btnFiltrar.UseVisualStyleBackColor = True
        '
        'btnBuscarCliente
        '
        Me.btnBuscarCliente.BackColor = System.Drawing.Color.White
        Me.btnBuscarCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCliente.Image = CType(resources.GetObject("btnBuscarCliente.Image"), System.Drawing.Image)
        Me.btnBuscarCliente.Location = New System.Drawing.Point(661, 38)
        Me.btnBuscarCliente.Name = "btnBuscarCliente"
        Me.btnBuscarCliente.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarCliente.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.btnBuscarCliente, "Buscar Cliente")
        Me.btnBuscarCliente.UseVisualStyleBackColor = True
        '
        'btnBuscarRepresentante
        '
        Me.btnBuscarRepresentante.BackColor = System.Drawing.Color.White
        Me.btnBuscarRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarRepresentante.Image = CType(resources.GetObject("btnBuscarRepresentante.Image"), System.Drawing.Image)
        Me.btnBuscarRepresentante.Location = New System.Drawing.Point(486, 170)
        Me.btnBuscarRepresentante.Name = "btnBuscarRepresentante"
        Me.btnBuscarRepresentante.Size = New System.Drawing.Size(27, 22)
        Me.btnBuscarRepresentante.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.btnBuscarRepresentante, "Buscar Operario")
        Me.btnBuscarRepresentante.UseVisualStyleBackColor = True
        '
        'btnAnalizarDisponibilidadPedidos
        '
        Me.btnAnalizarDisponibilidadPedidos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnalizarDisponibilidadPedidos.Image = CType(resources.GetObject("btnAnalizarDisponibilidadPedidos.Image"), System.Drawing.Image)
        Me.btnAnalizarDisponibilidadPedidos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnalizarDisponibilidadPedidos.Location = New System.Drawing.Point(3, 22)
        Me.btnAnalizarDisponibilidadPedidos.Name = "btnAnalizarDisponibilidadPedidos"
        Me.btnAnalizarDisponibilidadPedidos.Size = New System.Drawing.Size(185, 25)
        Me.btnAnalizarDisponibilidadPedidos.TabIndex = 0
        Me.btnAnalizarDisponibilidadPedidos.TabStop = False
        Me.btnAnalizarDisponibilidadPedidos.Text = "Analizar Disponibilidad"
        Me.btnAnalizarDisponibilidadPedidos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnAnalizarDisponibilidadPedidos, "Analizar la disponibilidad de los pedidos por prioridad de fecha de pedido")
        Me.btnAnalizarDisponibilidadPedidos.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.cbEstado)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 25)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1077, 51)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Estado"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnArchivado)
        Me.Panel2.Controls.Add(Me.btnNoArchivado)
        Me.Panel2.Location = New System.Drawing.Point(312, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(45, 39)
        Me.Panel2.TabIndex = 157
        '
        'cbEstado
        '
        Me.cbEstado.BackColor = System.Drawing.SystemColors.Window
        Me.cbEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEstado.FormattingEnabled = True
        Me.cbEstado.Location = New System.Drawing.Point(111, 20)
        Me.cbEstado.Name = "cbEstado"
        Me.cbEstado.Size = New System.Drawing.Size(165, 21)
        Me.cbEstado.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(51, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Estado :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(33, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nº Pedido :"
        '
        'txtCodigo
        '
        Me.txtCodigo.Location = New System.Drawing.Point(111, 13)
        Me.txtCodigo.MaxLength = 10
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(100, 21)
        Me.txtCodigo.TabIndex = 0
        '
        'chFechaCreacion
        '
        Me.chFechaCreacion.AutoSize = True
        Me.chFechaCreacion.Location = New System.Drawing.Point(13, 67)
        Me.chFechaCreacion.Name = "chFechaCreacion"
        Me.chFechaCreacion.Size = New System.Drawing.Size(119, 17)
        Me.chFechaCreacion.TabIndex = 7
        Me.chFechaCreacion.Text = "Fecha de Pedido"
        Me.chFechaCreacion.UseVisualStyleBackColor = True
        '
        'pFechaPedido
        '
        Me.pFechaPedido.Controls.Add(Me.dtFechaCFin)
        Me.pFechaPedido.Controls.Add(Me.Label5)
        Me.pFechaPedido.Controls.Add(Me.dtFechaCIni)
        Me.pFechaPedido.Controls.Add(Me.Label4)
        Me.pFechaPedido.Location = New System.Drawing.Point(135, 61)
        Me.pFechaPedido.Name = "pFechaPedido"
        Me.pFechaPedido.Size = New System.Drawing.Size(345, 25)
        Me.pFechaPedido.TabIndex = 8
        Me.pFechaPedido.Visible = False
        '
        'dtFechaCFin
        '
        Me.dtFechaCFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaCFin.Location = New System.Drawing.Point(235, 3)
        Me.dtFechaCFin.Name = "dtFechaCFin"
        Me.dtFechaCFin.Size = New System.Drawing.Size(100, 21)
        Me.dtFechaCFin.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(176, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Hasta el"
        '
        'dtFechaCIni
        '
        Me.dtFechaCIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaCIni.Location = New System.Drawing.Point(70, 3)
        Me.dtFechaCIni.Name = "dtFechaCIni"
        Me.dtFechaCIni.Size = New System.Drawing.Size(100, 21)
        Me.dtFechaCIni.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Desde el"
        '
        'chFechaFinalizacion
        '
        Me.chFechaFinalizacion.AutoSize = True
        Me.chFechaFinalizacion.Location = New System.Drawing.Point(13, 94)
        Me.chFechaFinalizacion.Name = "chFechaFinalizacion"
        Me.chFechaFinalizacion.Size = New System.Drawing.Size(125, 17)
        Me.chFechaFinalizacion.TabIndex = 9
        Me.chFechaFinalizacion.Text = "Fecha de Entrega"
        Me.chFechaFinalizacion.UseVisualStyleBackColor = True
        '
        'pFechaEntrega
        '
        Me.pFechaEntrega.Controls.Add(Me.dtFechaFFin)
        Me.pFechaEntrega.Controls.Add(Me.Label6)
        Me.pFechaEntrega.Controls.Add(Me.dtFechaFIni)
        Me.pFechaEntrega.Controls.Add(Me.Label7)
        Me.pFechaEntrega.Location = New System.Drawing.Point(135, 88)
        Me.pFechaEntrega.Name = "pFechaEntrega"
        Me.pFechaEntrega.Size = New System.Drawing.Size(345, 25)
        Me.pFechaEntrega.TabIndex = 10
        Me.pFechaEntrega.Visible = False
        '
        'dtFechaFFin
        '
        Me.dtFechaFFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaFFin.Location = New System.Drawing.Point(235, 3)
        Me.dtFechaFFin.Name = "dtFechaFFin"
        Me.dtFechaFFin.Size = New System.Drawing.Size(100, 21)
        Me.dtFechaFFin.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(176, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Hasta el"
        '
        'dtFechaFIni
        '
        Me.dtFechaFIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaFIni.Location = New System.Drawing.Point(70, 3)
        Me.dtFechaFIni.Name = "dtFechaFIni"
        Me.dtFechaFIni.Size = New System.Drawing.Size(100, 21)
        Me.dtFechaFIni.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Desde el"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(39, 147)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Operario :"
        '
        'txtOperario
        '
        Me.txtOperario.Location = New System.Drawing.Point(111, 144)
        Me.txtOperario.MaxLength = 150
        Me.txtOperario.Name = "txtOperario"
        Me.txtOperario.Size = New System.Drawing.Size(369, 21)
        Me.txtOperario.TabIndex = 14
        '
        'txtCliente
        '
        Me.txtCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCliente.Location = New System.Drawing.Point(111, 38)
        Me.txtCliente.MaxLength = 150
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(548, 21)
        Me.txtCliente.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(49, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Cliente :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(240, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(116, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Nº Pedido Cliente :"
        '
        'txtNPedidoCliente
        '
        Me.txtNPedidoCliente.Location = New System.Drawing.Point(362, 13)
        Me.txtNPedidoCliente.MaxLength = 6
        Me.txtNPedidoCliente.Name = "txtNPedidoCliente"
        Me.txtNPedidoCliente.Size = New System.Drawing.Size(100, 21)
        Me.txtNPedidoCliente.TabIndex = 3
        '
        'gbFiltro
        '
        Me.gbFiltro.Controls.Add(Me.pNormal)
        Me.gbFiltro.Controls.Add(Me.pPrioridad)
        Me.gbFiltro.Controls.Add(Me.Label13)
        Me.gbFiltro.Controls.Add(Me.cbTarifa)
        Me.gbFiltro.Controls.Add(Me.btnBuscarRepresentante)
        Me.gbFiltro.Controls.Add(Me.txtRepresentante)
        Me.gbFiltro.Controls.Add(Me.lbLabelRepresentante)
        Me.gbFiltro.Controls.Add(Me.txtNPedidoCliente)
        Me.gbFiltro.Controls.Add(Me.Label9)
        Me.gbFiltro.Controls.Add(Me.Label3)
        Me.gbFiltro.Controls.Add(Me.btnBuscarCliente)
        Me.gbFiltro.Controls.Add(Me.txtCliente)
        Me.gbFiltro.Controls.Add(Me.btnFiltrar)
        Me.gbFiltro.Controls.Add(Me.btnBuscarOperario)
        Me.gbFiltro.Controls.Add(Me.txtOperario)
        Me.gbFiltro.Controls.Add(Me.Label8)
        Me.gbFiltro.Controls.Add(Me.pFechaEntrega)
        Me.gbFiltro.Controls.Add(Me.chFechaFinalizacion)
        Me.gbFiltro.Controls.Add(Me.pFechaPedido)
        Me.gbFiltro.Controls.Add(Me.chFechaCreacion)
        Me.gbFiltro.Controls.Add(Me.txtCodigo)
        Me.gbFiltro.Controls.Add(Me.Label1)
        Me.gbFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbFiltro.Location = New System.Drawing.Point(0, 76)
        Me.gbFiltro.Name = "gbFiltro"
        Me.gbFiltro.Size = New System.Drawing.Size(1077, 197)
        Me.gbFiltro.TabIndex = 0
        Me.gbFiltro.TabStop = False
        Me.gbFiltro.Text = "Filtro"
        '
        'pNormal
        '
        Me.pNormal.Controls.Add(Me.chVerDisponibilidad)
        Me.pNormal.Location = New System.Drawing.Point(631, 140)
        Me.pNormal.Name = "pNormal"
        Me.pNormal.Size = New System.Drawing.Size(344, 54)
        Me.pNormal.TabIndex = 19
        '
        'chVerDisponibilidad
        '
        Me.chVerDisponibilidad.AutoSize = True
        Me.chVerDisponibilidad.Location = New System.Drawing.Point(27, 27)
        Me.chVerDisponibilidad.Name = "chVerDisponibilidad"
        Me.chVerDisponibilidad.Size = New System.Drawing.Size(129, 17)
        Me.chVerDisponibilidad.TabIndex = 0
        Me.chVerDisponibilidad.Text = "Ver Disponibilidad"
        Me.chVerDisponibilidad.UseVisualStyleBackColor = True
        '
        'pPrioridad
        '
        Me.pPrioridad.Controls.Add(Me.btnAnalizarDisponibilidadPedidos)
        Me.pPrioridad.Controls.Add(Me.lbUltimoAnalisis)
        Me.pPrioridad.Location = New System.Drawing.Point(634, 144)
        Me.pPrioridad.Name = "pPrioridad"
        Me.pPrioridad.Size = New System.Drawing.Size(341, 50)
        Me.pPrioridad.TabIndex = 20
        '
        'lbUltimoAnalisis
        '
        Me.lbUltimoAnalisis.BackColor = System.Drawing.Color.Beige
        Me.lbUltimoAnalisis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbUltimoAnalisis.Location = New System.Drawing.Point(194, 18)
        Me.lbUltimoAnalisis.Name = "lbUltimoAnalisis"
        Me.lbUltimoAnalisis.Size = New System.Drawing.Size(140, 28)
        Me.lbUltimoAnalisis.TabIndex = 1
        Me.lbUltimoAnalisis.Text = "Último Analisis:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "01/01/2000 00:00:00"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(56, 120)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 13)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "Tarifa :"
        '
        'cbTarifa
        '
        Me.cbTarifa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTarifa.FormattingEnabled = True
        Me.cbTarifa.Location = New System.Drawing.Point(111, 117)
        Me.cbTarifa.Name = "cbTarifa"
        Me.cbTarifa.Size = New System.Drawing.Size(402, 21)
        Me.cbTarifa.TabIndex = 12
        '
        'txtRepresentante
        '
        Me.txtRepresentante.Location = New System.Drawing.Point(111, 170)
        Me.txtRepresentante.MaxLength = 150
        Me.txtRepresentante.Name = "txtRepresentante"
        Me.txtRepresentante.Size = New System.Drawing.Size(369, 21)
        Me.txtRepresentante.TabIndex = 15
        '
        'lbLabelRepresentante
        '
        Me.lbLabelRepresentante.AutoSize = True
        Me.lbLabelRepresentante.Location = New System.Drawing.Point(6, 174)
        Me.lbLabelRepresentante.Name = "lbLabelRepresentante"
        Me.lbLabelRepresentante.Size = New System.Drawing.Size(99, 13)
        Me.lbLabelRepresentante.TabIndex = 21
        Me.lbLabelRepresentante.Text = "Representante :"
        '
        'BarraEstado
        '
        Me.BarraEstado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbProgreso, Me.BarraProgreso})
        Me.BarraEstado.Location = New System.Drawing.Point(0, 685)
        Me.BarraEstado.Name = "BarraEstado"
        Me.BarraEstado.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.BarraEstado.Size = New System.Drawing.Size(977, 22)
        Me.BarraEstado.TabIndex = 173
        Me.BarraEstado.Text = "StatusStrip1"
        Me.BarraEstado.Visible = False
        '
        'lbProgreso
        '
        Me.lbProgreso.Name = "lbProgreso"
        Me.lbProgreso.Size = New System.Drawing.Size(72, 17)
        Me.lbProgreso.Text = "Guardando: "
        '
        'BarraProgreso
        '
        Me.BarraProgreso.Name = "BarraProgreso"
        Me.BarraProgreso.Size = New System.Drawing.Size(600, 16)
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº Pedido"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Ped. Cliente"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn2.Width = 110
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Fecha"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "F. Entrega"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Cliente"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Estado"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 90
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Operario"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn7.Width = 90
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Representante"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn9.HeaderText = "Importe"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 70
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn10.HeaderText = "Imp. Pend."
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn11.HeaderText = "Disponible"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 80
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn12.HeaderText = "Disponible"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 80
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Disponible"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 80
        '
        'cNPedido
        '
        Me.cNPedido.HeaderText = "Nº Pedido"
        Me.cNPedido.Name = "cNPedido"
        Me.cNPedido.ReadOnly = True
        Me.cNPedido.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cNPedido.Width = 80
        '
        'cNPedidoCliente
        '
        Me.cNPedidoCliente.HeaderText = "Ped. Cliente"
        Me.cNPedidoCliente.Name = "cNPedidoCliente"
        Me.cNPedidoCliente.ReadOnly = True
        Me.cNPedidoCliente.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cNPedidoCliente.Width = 110
        '
        'cFecha
        '
        Me.cFecha.HeaderText = "Fecha"
        Me.cFecha.Name = "cFecha"
        Me.cFecha.ReadOnly = True
        Me.cFecha.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cFecha.Width = 80
        '
        'cFechaEntrega
        '
        Me.cFechaEntrega.HeaderText = "F. Entrega"
        Me.cFechaEntrega.Name = "cFechaEntrega"
        Me.cFechaEntrega.ReadOnly = True
        Me.cFechaEntrega.Width = 80
        '
        'cCliente
        '
        Me.cCliente.HeaderText = "Cliente"
        Me.cCliente.Name = "cCliente"
        Me.cCliente.ReadOnly = True
        Me.cCliente.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cCliente.Width = 150
        '
        'cNCliente
        '
        Me.cNCliente.HeaderText = "NCliente"
        Me.cNCliente.Name = "cNCliente"
        Me.cNCliente.ReadOnly = True
        Me.cNCliente.Visible = False
        '
        'cEstado
        '
        Me.cEstado.HeaderText = "Estado"
        Me.cEstado.Name = "cEstado"
        Me.cEstado.ReadOnly = True
        Me.cEstado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cEstado.Width = 90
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
        '
        'cImporteTotal
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImporteTotal.DefaultCellStyle = DataGridViewCellStyle5
        Me.cImporteTotal.HeaderText = "Importe"
        Me.cImporteTotal.Name = "cImporteTotal"
        Me.cImporteTotal.ReadOnly = True
        Me.cImporteTotal.Width = 70
        '
        'cImportePendiente
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImportePendiente.DefaultCellStyle = DataGridViewCellStyle6
        Me.cImportePendiente.HeaderText = "Imp. Pend."
        Me.cImportePendiente.Name = "cImportePendiente"
        Me.cImportePendiente.ReadOnly = True
        Me.cImportePendiente.Width = 80
        '
        'cImpDisp
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImpDisp.DefaultCellStyle = DataGridViewCellStyle7
        Me.cImpDisp.HeaderText = "Imp.  Disp."
        Me.cImpDisp.Name = "cImpDisp"
        Me.cImpDisp.ReadOnly = True
        Me.cImpDisp.Width = 80
        '
        'cDisponible
        '
        Me.cDisponible.HeaderText = "Disponible"
        Me.cDisponible.Name = "cDisponible"
        Me.cDisponible.ReadOnly = True
        Me.cDisponible.Width = 80
        '
        'btnDuplicar
        '
        Me.btnDuplicar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDuplicar.Image = CType(resources.GetObject("btnDuplicar.Image"), System.Drawing.Image)
        Me.btnDuplicar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDuplicar.Name = "btnDuplicar"
        Me.btnDuplicar.Size = New System.Drawing.Size(23, 22)
        Me.btnDuplicar.Text = "Duplicar Pedido Actual"
        '
        'frmControlPedidos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1077, 687)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbOrdenes)
        Me.Controls.Add(Me.gbFiltro)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.BarraEstado)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmControlPedidos"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Pedidos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.gbOrdenes.ResumeLayout(False)
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanelImporteDisponible.ResumeLayout(False)
        Me.PanelImporteDisponible.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.pFechaPedido.ResumeLayout(False)
        Me.pFechaPedido.PerformLayout()
        Me.pFechaEntrega.ResumeLayout(False)
        Me.pFechaEntrega.PerformLayout()
        Me.gbFiltro.ResumeLayout(False)
        Me.gbFiltro.PerformLayout()
        Me.pNormal.ResumeLayout(False)
        Me.pNormal.PerformLayout()
        Me.pPrioridad.ResumeLayout(False)
        Me.BarraEstado.ResumeLayout(False)
        Me.BarraEstado.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
