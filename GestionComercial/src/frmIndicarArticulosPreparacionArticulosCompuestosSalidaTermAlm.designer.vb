Partial Class frmIndicarArticulosPreparacionArticulosCompuestosSalidaTermAlm
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIndicarArticulosPreparacionArticulosCompuestosSalidaTermAlm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Barra = New System.Windows.Forms.ToolStrip()
        Me.btnContinuar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnTodoPreparado = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.btnAñadirUbicacion = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnObservaciones = New System.Windows.Forms.ToolStripButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.dgArticulosBase = New System.Windows.Forms.DataGridView()
        Me.cConfirmarAB = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dgConceptos = New System.Windows.Forms.DataGridView()
        Me.PanelDatosGenerales = New System.Windows.Forms.Panel()
        Me.lbDescripcion = New System.Windows.Forms.Label()
        Me.lbFecha = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbNPreparación = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DataGridViewComboBoxColumn1 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TimerLectorPuertoSerie = New System.Windows.Forms.Timer(Me.components)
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
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cUbicacionAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferenciaAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColorAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTallaAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPrepararAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPreparadoAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadConfirmadaAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMedidaAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cArticuloAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNPedidoAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNConceptoAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cIndiceAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNArticuloAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCodBarrasAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCodBarras2AB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cRefClienteAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCodBarrasClienteAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cRefProveedorAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCodBarrasProvAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadMedidaAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cAlmacenAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPasilloAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cHileraAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cAlturaAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cBloqueoAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn64 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn65 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn66 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cUbicacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTalla = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadPreparar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadPreparada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cConfirmar = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.cCantidadConfirmada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMedida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cComponer = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.cNPedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNConcepto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cIndice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCodBarras = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCodBarras2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferenciaCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCodBarrasCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferenciaProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCodBarrasProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadMedida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cAlmacen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPasillo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cHilera = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cAltura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cBloqueo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Barra.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgArticulosBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgConceptos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDatosGenerales.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCerrar
        '
        Me.btnCerrar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(68, 52)
        Me.btnCerrar.Text = "Cancelar"
        Me.btnCerrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCerrar.ToolTipText = "Cancelar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 55)
        '
        'Barra
        '
        Me.Barra.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Barra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnContinuar, Me.ToolStripSeparator2, Me.btnImprimir, Me.ToolStripSeparator6, Me.btnTodoPreparado, Me.ToolStripSeparator3, Me.ToolStripButton1, Me.btnAñadirUbicacion, Me.ToolStripSeparator5, Me.btnObservaciones})
        Me.Barra.Location = New System.Drawing.Point(0, 0)
        Me.Barra.Name = "Barra"
        Me.Barra.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.Barra.Size = New System.Drawing.Size(1016, 55)
        Me.Barra.TabIndex = 137
        Me.Barra.Text = "ToolStrip1"
        '
        'btnContinuar
        '
        Me.btnContinuar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnContinuar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContinuar.Image = CType(resources.GetObject("btnContinuar.Image"), System.Drawing.Image)
        Me.btnContinuar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnContinuar.Name = "btnContinuar"
        Me.btnContinuar.Size = New System.Drawing.Size(143, 52)
        Me.btnContinuar.Text = "Guardar y Continuar"
        Me.btnContinuar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnContinuar.ToolTipText = "Guardar y Continuar"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 55)
        '
        'btnImprimir
        '
        Me.btnImprimir.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(65, 52)
        Me.btnImprimir.Text = "Imprimir"
        Me.btnImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 55)
        '
        'btnTodoPreparado
        '
        Me.btnTodoPreparado.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTodoPreparado.Image = CType(resources.GetObject("btnTodoPreparado.Image"), System.Drawing.Image)
        Me.btnTodoPreparado.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTodoPreparado.Name = "btnTodoPreparado"
        Me.btnTodoPreparado.Size = New System.Drawing.Size(80, 52)
        Me.btnTodoPreparado.Text = "Preparado"
        Me.btnTodoPreparado.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 55)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(119, 52)
        Me.ToolStripButton1.Text = "Añadir Ubicación"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnAñadirUbicacion
        '
        Me.btnAñadirUbicacion.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirUbicacion.Image = CType(resources.GetObject("btnAñadirUbicacion.Image"), System.Drawing.Image)
        Me.btnAñadirUbicacion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAñadirUbicacion.Name = "btnAñadirUbicacion"
        Me.btnAñadirUbicacion.Size = New System.Drawing.Size(154, 52)
        Me.btnAñadirUbicacion.Text = "Añadir Ubic. Art. Base"
        Me.btnAñadirUbicacion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 55)
        '
        'btnObservaciones
        '
        Me.btnObservaciones.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnObservaciones.Image = CType(resources.GetObject("btnObservaciones.Image"), System.Drawing.Image)
        Me.btnObservaciones.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnObservaciones.Name = "btnObservaciones"
        Me.btnObservaciones.Size = New System.Drawing.Size(107, 52)
        Me.btnObservaciones.Text = "Observaciones"
        Me.btnObservaciones.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.PanelDatosGenerales)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(0, 55)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1016, 588)
        Me.Panel2.TabIndex = 139
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dgArticulosBase)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 333)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1016, 255)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Articulos Base Necesarios"
        '
        'dgArticulosBase
        '
        Me.dgArticulosBase.AllowUserToAddRows = False
        Me.dgArticulosBase.AllowUserToDeleteRows = False
        Me.dgArticulosBase.AllowUserToResizeRows = False
        Me.dgArticulosBase.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgArticulosBase.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cUbicacionAB, Me.cReferenciaAB, Me.cColorAB, Me.cTallaAB, Me.cPrepararAB, Me.cPreparadoAB, Me.cConfirmarAB, Me.cCantidadConfirmadaAB, Me.cMedidaAB, Me.cArticuloAB, Me.cNPedidoAB, Me.cNConceptoAB, Me.cIndiceAB, Me.cNArticuloAB, Me.cCodBarrasAB, Me.cCodBarras2AB, Me.cRefClienteAB, Me.cCodBarrasClienteAB, Me.cRefProveedorAB, Me.cCodBarrasProvAB, Me.cCantidadMedidaAB, Me.cAlmacenAB, Me.cPasilloAB, Me.cHileraAB, Me.cAlturaAB, Me.cBloqueoAB})
        Me.dgArticulosBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgArticulosBase.Location = New System.Drawing.Point(3, 19)
        Me.dgArticulosBase.Name = "dgArticulosBase"
        Me.dgArticulosBase.RowHeadersVisible = False
        Me.dgArticulosBase.RowHeadersWidth = 43
        Me.dgArticulosBase.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgArticulosBase.RowTemplate.Height = 30
        Me.dgArticulosBase.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgArticulosBase.Size = New System.Drawing.Size(1010, 233)
        Me.dgArticulosBase.TabIndex = 3
        '
        'cConfirmarAB
        '
        Me.cConfirmarAB.HeaderText = ""
        Me.cConfirmarAB.Name = "cConfirmarAB"
        Me.cConfirmarAB.ReadOnly = True
        Me.cConfirmarAB.Width = 40
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dgConceptos)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 86)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1016, 247)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Articulos Compuestos a Preparar"
        '
        'dgConceptos
        '
        Me.dgConceptos.AllowUserToAddRows = False
        Me.dgConceptos.AllowUserToDeleteRows = False
        Me.dgConceptos.AllowUserToResizeRows = False
        Me.dgConceptos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgConceptos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cUbicacion, Me.cReferencia, Me.cColor, Me.cTalla, Me.cCantidadPreparar, Me.cCantidadPreparada, Me.cConfirmar, Me.cCantidadConfirmada, Me.cMedida, Me.cArticulo, Me.cComponer, Me.cNPedido, Me.cNConcepto, Me.cIndice, Me.cNArticulo, Me.cCodBarras, Me.cCodBarras2, Me.cReferenciaCliente, Me.cCodBarrasCliente, Me.cReferenciaProveedor, Me.cCodBarrasProveedor, Me.cCantidadMedida, Me.cAlmacen, Me.cPasillo, Me.cHilera, Me.cAltura, Me.cBloqueo})
        Me.dgConceptos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgConceptos.Location = New System.Drawing.Point(3, 19)
        Me.dgConceptos.Name = "dgConceptos"
        Me.dgConceptos.RowHeadersVisible = False
        Me.dgConceptos.RowHeadersWidth = 43
        Me.dgConceptos.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgConceptos.RowTemplate.Height = 30
        Me.dgConceptos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgConceptos.Size = New System.Drawing.Size(1010, 225)
        Me.dgConceptos.TabIndex = 2
        '
        'PanelDatosGenerales
        '
        Me.PanelDatosGenerales.Controls.Add(Me.lbDescripcion)
        Me.PanelDatosGenerales.Controls.Add(Me.lbFecha)
        Me.PanelDatosGenerales.Controls.Add(Me.Label2)
        Me.PanelDatosGenerales.Controls.Add(Me.lbNPreparación)
        Me.PanelDatosGenerales.Controls.Add(Me.Label3)
        Me.PanelDatosGenerales.Controls.Add(Me.Label1)
        Me.PanelDatosGenerales.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelDatosGenerales.Location = New System.Drawing.Point(0, 0)
        Me.PanelDatosGenerales.Name = "PanelDatosGenerales"
        Me.PanelDatosGenerales.Size = New System.Drawing.Size(1016, 86)
        Me.PanelDatosGenerales.TabIndex = 1
        '
        'lbDescripcion
        '
        Me.lbDescripcion.BackColor = System.Drawing.SystemColors.Info
        Me.lbDescripcion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbDescripcion.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDescripcion.Location = New System.Drawing.Point(174, 47)
        Me.lbDescripcion.Name = "lbDescripcion"
        Me.lbDescripcion.Size = New System.Drawing.Size(781, 30)
        Me.lbDescripcion.TabIndex = 212
        Me.lbDescripcion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbFecha
        '
        Me.lbFecha.BackColor = System.Drawing.SystemColors.Info
        Me.lbFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFecha.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFecha.Location = New System.Drawing.Point(522, 10)
        Me.lbFecha.Name = "lbFecha"
        Me.lbFecha.Size = New System.Drawing.Size(143, 30)
        Me.lbFecha.TabIndex = 211
        Me.lbFecha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(54, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 18)
        Me.Label2.TabIndex = 210
        Me.Label2.Text = "Descripción:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbNPreparación
        '
        Me.lbNPreparación.BackColor = System.Drawing.SystemColors.Info
        Me.lbNPreparación.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNPreparación.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNPreparación.Location = New System.Drawing.Point(174, 10)
        Me.lbNPreparación.Name = "lbNPreparación"
        Me.lbNPreparación.Size = New System.Drawing.Size(130, 30)
        Me.lbNPreparación.TabIndex = 208
        Me.lbNPreparación.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(338, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(178, 18)
        Me.Label3.TabIndex = 209
        Me.Label3.Text = "Fecha Preparación:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(148, 18)
        Me.Label1.TabIndex = 207
        Me.Label1.Text = "Nº Preparación:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = ""
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.ReadOnly = True
        Me.DataGridViewButtonColumn1.Width = 40
        '
        'DataGridViewComboBoxColumn1
        '
        Me.DataGridViewComboBoxColumn1.HeaderText = "Iva"
        Me.DataGridViewComboBoxColumn1.Name = "DataGridViewComboBoxColumn1"
        Me.DataGridViewComboBoxColumn1.ReadOnly = True
        Me.DataGridViewComboBoxColumn1.Visible = False
        Me.DataGridViewComboBoxColumn1.Width = 120
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(638, 7)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(192, 27)
        Me.TextBox1.TabIndex = 0
        '
        'TimerLectorPuertoSerie
        '
        Me.TimerLectorPuertoSerie.Interval = 200
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle1.NullValue = "Artículo"
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº Pedido"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn1.Width = 130
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle2.Format = "dd/MM/yy"
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn2.HeaderText = "Fecha"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Pedido Proveedor"
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 180
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Proveedor"
        Me.DataGridViewTextBoxColumn4.MaxInputLength = 15
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 400
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn5.HeaderText = "Estado"
        Me.DataGridViewTextBoxColumn5.MaxInputLength = 15
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn6.HeaderText = "Ref. Cli."
        Me.DataGridViewTextBoxColumn6.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 90
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Cod. B. Cli."
        Me.DataGridViewTextBoxColumn7.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Ref. Pro."
        Me.DataGridViewTextBoxColumn8.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 70
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Cod. B. Pro."
        Me.DataGridViewTextBoxColumn9.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 330
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn10.MaxInputLength = 100
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 300
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn11.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 70
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn12.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn12.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 80
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn13.HeaderText = "Pendiente"
        Me.DataGridViewTextBoxColumn13.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 110
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn14.HeaderText = "Recibido"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 80
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn15.HeaderText = "Medida"
        Me.DataGridViewTextBoxColumn15.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 75
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn16.HeaderText = "Cantidad Medida"
        Me.DataGridViewTextBoxColumn16.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 80
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn17.HeaderText = "Nº Pedido"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 90
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn18.HeaderText = "Ubicaciones Stock"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 70
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn19.HeaderText = "NProveedor"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Visible = False
        Me.DataGridViewTextBoxColumn19.Width = 70
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn20.HeaderText = "Nombre Proveedor"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 90
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn21.HeaderText = "Nº Pedido"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 80
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn22.HeaderText = "Ubicaciones Stock"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        Me.DataGridViewTextBoxColumn22.Width = 90
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn23.HeaderText = "NProveedor"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 80
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn24.HeaderText = "Nombre Proveedor"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn24.Visible = False
        Me.DataGridViewTextBoxColumn24.Width = 90
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn25.HeaderText = "Nº Cliente"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Visible = False
        Me.DataGridViewTextBoxColumn25.Width = 80
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn26.HeaderText = "Ubicacion"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn26.Visible = False
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "Almacen"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Visible = False
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "Pasillo"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Visible = False
        Me.DataGridViewTextBoxColumn28.Width = 80
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Hilera"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Visible = False
        Me.DataGridViewTextBoxColumn29.Width = 50
        '
        'DataGridViewTextBoxColumn30
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn30.HeaderText = "Altura"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Visible = False
        Me.DataGridViewTextBoxColumn30.Width = 80
        '
        'DataGridViewTextBoxColumn31
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn31.HeaderText = "Hilera"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Visible = False
        Me.DataGridViewTextBoxColumn31.Width = 90
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "Altura"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Visible = False
        Me.DataGridViewTextBoxColumn32.Width = 80
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "Ubicacion"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn33.Visible = False
        Me.DataGridViewTextBoxColumn33.Width = 70
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn34.Width = 200
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Visible = False
        Me.DataGridViewTextBoxColumn35.Width = 80
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Visible = False
        Me.DataGridViewTextBoxColumn36.Width = 50
        '
        'DataGridViewTextBoxColumn37
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn37.HeaderText = "Preparar"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Visible = False
        Me.DataGridViewTextBoxColumn37.Width = 80
        '
        'DataGridViewTextBoxColumn38
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn38.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn38.HeaderText = "Preparado"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.Visible = False
        Me.DataGridViewTextBoxColumn38.Width = 90
        '
        'DataGridViewTextBoxColumn39
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn39.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn39.HeaderText = "Confirm."
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.Visible = False
        Me.DataGridViewTextBoxColumn39.Width = 80
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.HeaderText = "Medida"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Visible = False
        Me.DataGridViewTextBoxColumn40.Width = 70
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Visible = False
        Me.DataGridViewTextBoxColumn41.Width = 200
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.HeaderText = "Nº Pedido"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        Me.DataGridViewTextBoxColumn42.Visible = False
        Me.DataGridViewTextBoxColumn42.Width = 90
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.HeaderText = "NConcepto"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Visible = False
        Me.DataGridViewTextBoxColumn43.Width = 90
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.HeaderText = "Indice"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        Me.DataGridViewTextBoxColumn44.Visible = False
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.HeaderText = "Nº Articulo"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        Me.DataGridViewTextBoxColumn45.Visible = False
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.HeaderText = "Cod. Barras"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        Me.DataGridViewTextBoxColumn46.Visible = False
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.HeaderText = "Cod. Bar. 2"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        Me.DataGridViewTextBoxColumn47.Visible = False
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.HeaderText = "Ref. Cliente"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        Me.DataGridViewTextBoxColumn48.Visible = False
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.HeaderText = "Cod. B. Cli."
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        Me.DataGridViewTextBoxColumn49.Visible = False
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.HeaderText = "Ref. Prov."
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.ReadOnly = True
        Me.DataGridViewTextBoxColumn50.Visible = False
        '
        'cUbicacionAB
        '
        Me.cUbicacionAB.HeaderText = "Ubicacion"
        Me.cUbicacionAB.Name = "cUbicacionAB"
        Me.cUbicacionAB.ReadOnly = True
        Me.cUbicacionAB.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cReferenciaAB
        '
        Me.cReferenciaAB.HeaderText = "Referencia"
        Me.cReferenciaAB.Name = "cReferenciaAB"
        Me.cReferenciaAB.ReadOnly = True
        '
        'cColorAB
        '
        Me.cColorAB.HeaderText = "Color"
        Me.cColorAB.Name = "cColorAB"
        Me.cColorAB.ReadOnly = True
        Me.cColorAB.Width = 80
        '
        'cTallaAB
        '
        Me.cTallaAB.HeaderText = "Talla"
        Me.cTallaAB.Name = "cTallaAB"
        Me.cTallaAB.ReadOnly = True
        Me.cTallaAB.Width = 70
        '
        'cPrepararAB
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrepararAB.DefaultCellStyle = DataGridViewCellStyle25
        Me.cPrepararAB.HeaderText = "Preparar"
        Me.cPrepararAB.Name = "cPrepararAB"
        Me.cPrepararAB.ReadOnly = True
        Me.cPrepararAB.Width = 80
        '
        'cPreparadoAB
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPreparadoAB.DefaultCellStyle = DataGridViewCellStyle26
        Me.cPreparadoAB.HeaderText = "Preparado"
        Me.cPreparadoAB.Name = "cPreparadoAB"
        Me.cPreparadoAB.ReadOnly = True
        Me.cPreparadoAB.Width = 90
        '
        'cCantidadConfirmadaAB
        '
        Me.cCantidadConfirmadaAB.HeaderText = "Confirm."
        Me.cCantidadConfirmadaAB.Name = "cCantidadConfirmadaAB"
        Me.cCantidadConfirmadaAB.ReadOnly = True
        Me.cCantidadConfirmadaAB.Width = 80
        '
        'cMedidaAB
        '
        Me.cMedidaAB.HeaderText = "Medida"
        Me.cMedidaAB.Name = "cMedidaAB"
        Me.cMedidaAB.ReadOnly = True
        Me.cMedidaAB.Width = 70
        '
        'cArticuloAB
        '
        Me.cArticuloAB.HeaderText = "Artículo"
        Me.cArticuloAB.Name = "cArticuloAB"
        Me.cArticuloAB.ReadOnly = True
        Me.cArticuloAB.Width = 200
        '
        'cNPedidoAB
        '
        Me.cNPedidoAB.HeaderText = "Nº Pedido"
        Me.cNPedidoAB.Name = "cNPedidoAB"
        Me.cNPedidoAB.ReadOnly = True
        Me.cNPedidoAB.Visible = False
        Me.cNPedidoAB.Width = 90
        '
        'cNConceptoAB
        '
        Me.cNConceptoAB.HeaderText = "NConcepto"
        Me.cNConceptoAB.Name = "cNConceptoAB"
        Me.cNConceptoAB.ReadOnly = True
        Me.cNConceptoAB.Visible = False
        '
        'cIndiceAB
        '
        Me.cIndiceAB.HeaderText = "Indice"
        Me.cIndiceAB.Name = "cIndiceAB"
        Me.cIndiceAB.ReadOnly = True
        Me.cIndiceAB.Visible = False
        '
        'cNArticuloAB
        '
        Me.cNArticuloAB.HeaderText = "Nº Articulo"
        Me.cNArticuloAB.Name = "cNArticuloAB"
        Me.cNArticuloAB.ReadOnly = True
        Me.cNArticuloAB.Visible = False
        '
        'cCodBarrasAB
        '
        Me.cCodBarrasAB.HeaderText = "Cod. Barras"
        Me.cCodBarrasAB.Name = "cCodBarrasAB"
        Me.cCodBarrasAB.ReadOnly = True
        Me.cCodBarrasAB.Visible = False
        '
        'cCodBarras2AB
        '
        Me.cCodBarras2AB.HeaderText = "Cod. Bar. 2"
        Me.cCodBarras2AB.Name = "cCodBarras2AB"
        Me.cCodBarras2AB.ReadOnly = True
        Me.cCodBarras2AB.Visible = False
        '
        'cRefClienteAB
        '
        Me.cRefClienteAB.HeaderText = "Ref. Cliente"
        Me.cRefClienteAB.Name = "cRefClienteAB"
        Me.cRefClienteAB.ReadOnly = True
        Me.cRefClienteAB.Visible = False
        '
        'cCodBarrasClienteAB
        '
        Me.cCodBarrasClienteAB.HeaderText = "Cod. B. Cli."
        Me.cCodBarrasClienteAB.Name = "cCodBarrasClienteAB"
        Me.cCodBarrasClienteAB.ReadOnly = True
        Me.cCodBarrasClienteAB.Visible = False
        '
        'cRefProveedorAB
        '
        Me.cRefProveedorAB.HeaderText = "Ref. Prov."
        Me.cRefProveedorAB.Name = "cRefProveedorAB"
        Me.cRefProveedorAB.ReadOnly = True
        Me.cRefProveedorAB.Visible = False
        '
        'cCodBarrasProvAB
        '
        Me.cCodBarrasProvAB.HeaderText = "Cod. B. Prov."
        Me.cCodBarrasProvAB.Name = "cCodBarrasProvAB"
        Me.cCodBarrasProvAB.ReadOnly = True
        Me.cCodBarrasProvAB.Visible = False
        '
        'cCantidadMedidaAB
        '
        Me.cCantidadMedidaAB.HeaderText = "Cantidad Medida"
        Me.cCantidadMedidaAB.Name = "cCantidadMedidaAB"
        Me.cCantidadMedidaAB.ReadOnly = True
        Me.cCantidadMedidaAB.Visible = False
        '
        'cAlmacenAB
        '
        Me.cAlmacenAB.HeaderText = "Almacen"
        Me.cAlmacenAB.Name = "cAlmacenAB"
        Me.cAlmacenAB.ReadOnly = True
        Me.cAlmacenAB.Visible = False
        '
        'cPasilloAB
        '
        Me.cPasilloAB.HeaderText = "Pasillo"
        Me.cPasilloAB.Name = "cPasilloAB"
        Me.cPasilloAB.ReadOnly = True
        Me.cPasilloAB.Visible = False
        '
        'cHileraAB
        '
        Me.cHileraAB.HeaderText = "Hilera"
        Me.cHileraAB.Name = "cHileraAB"
        Me.cHileraAB.ReadOnly = True
        Me.cHileraAB.Visible = False
        '
        'cAlturaAB
        '
        Me.cAlturaAB.HeaderText = "Altura"
        Me.cAlturaAB.Name = "cAlturaAB"
        Me.cAlturaAB.ReadOnly = True
        Me.cAlturaAB.Visible = False
        '
        'cBloqueoAB
        '
        Me.cBloqueoAB.HeaderText = "Bloqueo"
        Me.cBloqueoAB.Name = "cBloqueoAB"
        Me.cBloqueoAB.ReadOnly = True
        Me.cBloqueoAB.Visible = False
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.HeaderText = "Cod. B. Prov."
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.ReadOnly = True
        Me.DataGridViewTextBoxColumn51.Visible = False
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.HeaderText = "Cantidad Medida"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.ReadOnly = True
        Me.DataGridViewTextBoxColumn52.Visible = False
        '
        'DataGridViewTextBoxColumn53
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn53.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn53.HeaderText = "Precio"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.ReadOnly = True
        Me.DataGridViewTextBoxColumn53.Visible = False
        Me.DataGridViewTextBoxColumn53.Width = 90
        '
        'DataGridViewTextBoxColumn54
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn54.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn54.HeaderText = "Dto"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.ReadOnly = True
        Me.DataGridViewTextBoxColumn54.Visible = False
        Me.DataGridViewTextBoxColumn54.Width = 70
        '
        'DataGridViewTextBoxColumn55
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn55.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn55.HeaderText = "Dto 2"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.ReadOnly = True
        Me.DataGridViewTextBoxColumn55.Visible = False
        Me.DataGridViewTextBoxColumn55.Width = 70
        '
        'DataGridViewTextBoxColumn56
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn56.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn56.HeaderText = "Importe"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.ReadOnly = True
        Me.DataGridViewTextBoxColumn56.Visible = False
        Me.DataGridViewTextBoxColumn56.Width = 90
        '
        'DataGridViewTextBoxColumn57
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn57.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn57.HeaderText = "% Com."
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.ReadOnly = True
        Me.DataGridViewTextBoxColumn57.Visible = False
        Me.DataGridViewTextBoxColumn57.Width = 80
        '
        'DataGridViewTextBoxColumn58
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn58.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn58.HeaderText = "Comis. "
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.ReadOnly = True
        Me.DataGridViewTextBoxColumn58.Visible = False
        Me.DataGridViewTextBoxColumn58.Width = 80
        '
        'DataGridViewTextBoxColumn59
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn59.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn59.HeaderText = "Nº Cliente"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.ReadOnly = True
        Me.DataGridViewTextBoxColumn59.Visible = False
        '
        'DataGridViewTextBoxColumn60
        '
        Me.DataGridViewTextBoxColumn60.HeaderText = "Nombre Cliente"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.ReadOnly = True
        Me.DataGridViewTextBoxColumn60.Visible = False
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.HeaderText = "Almacen"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.ReadOnly = True
        Me.DataGridViewTextBoxColumn61.Visible = False
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.HeaderText = "Pasillo"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.ReadOnly = True
        Me.DataGridViewTextBoxColumn62.Visible = False
        '
        'DataGridViewTextBoxColumn63
        '
        Me.DataGridViewTextBoxColumn63.HeaderText = "Hilera"
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        Me.DataGridViewTextBoxColumn63.ReadOnly = True
        Me.DataGridViewTextBoxColumn63.Visible = False
        '
        'DataGridViewTextBoxColumn64
        '
        Me.DataGridViewTextBoxColumn64.HeaderText = "Altura"
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        Me.DataGridViewTextBoxColumn64.ReadOnly = True
        Me.DataGridViewTextBoxColumn64.Visible = False
        '
        'DataGridViewTextBoxColumn65
        '
        Me.DataGridViewTextBoxColumn65.HeaderText = "Bloqueo"
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        Me.DataGridViewTextBoxColumn65.ReadOnly = True
        Me.DataGridViewTextBoxColumn65.Visible = False
        '
        'DataGridViewTextBoxColumn66
        '
        Me.DataGridViewTextBoxColumn66.HeaderText = "Bloqueo"
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        Me.DataGridViewTextBoxColumn66.ReadOnly = True
        Me.DataGridViewTextBoxColumn66.Visible = False
        '
        'cUbicacion
        '
        Me.cUbicacion.HeaderText = "Ubicacion"
        Me.cUbicacion.Name = "cUbicacion"
        Me.cUbicacion.ReadOnly = True
        Me.cUbicacion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cReferencia
        '
        Me.cReferencia.HeaderText = "Referencia"
        Me.cReferencia.Name = "cReferencia"
        Me.cReferencia.ReadOnly = True
        '
        'cColor
        '
        Me.cColor.HeaderText = "Color"
        Me.cColor.Name = "cColor"
        Me.cColor.ReadOnly = True
        Me.cColor.Visible = False
        Me.cColor.Width = 80
        '
        'cTalla
        '
        Me.cTalla.HeaderText = "Talla"
        Me.cTalla.Name = "cTalla"
        Me.cTalla.ReadOnly = True
        Me.cTalla.Visible = False
        Me.cTalla.Width = 70
        '
        'cCantidadPreparar
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadPreparar.DefaultCellStyle = DataGridViewCellStyle34
        Me.cCantidadPreparar.HeaderText = "Preparar"
        Me.cCantidadPreparar.Name = "cCantidadPreparar"
        Me.cCantidadPreparar.ReadOnly = True
        Me.cCantidadPreparar.Width = 80
        '
        'cCantidadPreparada
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadPreparada.DefaultCellStyle = DataGridViewCellStyle35
        Me.cCantidadPreparada.HeaderText = "Preparado"
        Me.cCantidadPreparada.Name = "cCantidadPreparada"
        Me.cCantidadPreparada.ReadOnly = True
        Me.cCantidadPreparada.Width = 90
        '
        'cConfirmar
        '
        Me.cConfirmar.HeaderText = ""
        Me.cConfirmar.Name = "cConfirmar"
        Me.cConfirmar.ReadOnly = True
        Me.cConfirmar.Width = 40
        '
        'cCantidadConfirmada
        '
        Me.cCantidadConfirmada.HeaderText = "Confirm."
        Me.cCantidadConfirmada.Name = "cCantidadConfirmada"
        Me.cCantidadConfirmada.ReadOnly = True
        Me.cCantidadConfirmada.Visible = False
        Me.cCantidadConfirmada.Width = 80
        '
        'cMedida
        '
        Me.cMedida.HeaderText = "Medida"
        Me.cMedida.Name = "cMedida"
        Me.cMedida.ReadOnly = True
        Me.cMedida.Width = 70
        '
        'cArticulo
        '
        Me.cArticulo.HeaderText = "Artículo"
        Me.cArticulo.Name = "cArticulo"
        Me.cArticulo.ReadOnly = True
        Me.cArticulo.Width = 200
        '
        'cComponer
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle36.NullValue = "Preparar"
        Me.cComponer.DefaultCellStyle = DataGridViewCellStyle36
        Me.cComponer.HeaderText = ""
        Me.cComponer.Name = "cComponer"
        Me.cComponer.ReadOnly = True
        Me.cComponer.Width = 40
        '
        'cNPedido
        '
        Me.cNPedido.HeaderText = "Nº Pedido"
        Me.cNPedido.Name = "cNPedido"
        Me.cNPedido.ReadOnly = True
        Me.cNPedido.Visible = False
        Me.cNPedido.Width = 90
        '
        'cNConcepto
        '
        Me.cNConcepto.HeaderText = "NConcepto"
        Me.cNConcepto.Name = "cNConcepto"
        Me.cNConcepto.ReadOnly = True
        Me.cNConcepto.Visible = False
        '
        'cIndice
        '
        Me.cIndice.HeaderText = "Indice"
        Me.cIndice.Name = "cIndice"
        Me.cIndice.ReadOnly = True
        Me.cIndice.Visible = False
        '
        'cNArticulo
        '
        Me.cNArticulo.HeaderText = "Nº Articulo"
        Me.cNArticulo.Name = "cNArticulo"
        Me.cNArticulo.ReadOnly = True
        Me.cNArticulo.Visible = False
        '
        'cCodBarras
        '
        Me.cCodBarras.HeaderText = "Cod. Barras"
        Me.cCodBarras.Name = "cCodBarras"
        Me.cCodBarras.ReadOnly = True
        Me.cCodBarras.Visible = False
        '
        'cCodBarras2
        '
        Me.cCodBarras2.HeaderText = "Cod. Bar. 2"
        Me.cCodBarras2.Name = "cCodBarras2"
        Me.cCodBarras2.ReadOnly = True
        Me.cCodBarras2.Visible = False
        '
        'cReferenciaCliente
        '
        Me.cReferenciaCliente.HeaderText = "Ref. Cliente"
        Me.cReferenciaCliente.Name = "cReferenciaCliente"
        Me.cReferenciaCliente.ReadOnly = True
        Me.cReferenciaCliente.Visible = False
        '
        'cCodBarrasCliente
        '
        Me.cCodBarrasCliente.HeaderText = "Cod. B. Cli."
        Me.cCodBarrasCliente.Name = "cCodBarrasCliente"
        Me.cCodBarrasCliente.ReadOnly = True
        Me.cCodBarrasCliente.Visible = False
        '
        'cReferenciaProveedor
        '
        Me.cReferenciaProveedor.HeaderText = "Ref. Prov."
        Me.cReferenciaProveedor.Name = "cReferenciaProveedor"
        Me.cReferenciaProveedor.ReadOnly = True
        Me.cReferenciaProveedor.Visible = False
        '
        'cCodBarrasProveedor
        '
        Me.cCodBarrasProveedor.HeaderText = "Cod. B. Prov."
        Me.cCodBarrasProveedor.Name = "cCodBarrasProveedor"
        Me.cCodBarrasProveedor.ReadOnly = True
        Me.cCodBarrasProveedor.Visible = False
        '
        'cCantidadMedida
        '
        Me.cCantidadMedida.HeaderText = "Cantidad Medida"
        Me.cCantidadMedida.Name = "cCantidadMedida"
        Me.cCantidadMedida.ReadOnly = True
        Me.cCantidadMedida.Visible = False
        '
        'cAlmacen
        '
        Me.cAlmacen.HeaderText = "Almacen"
        Me.cAlmacen.Name = "cAlmacen"
        Me.cAlmacen.ReadOnly = True
        Me.cAlmacen.Visible = False
        '
        'cPasillo
        '
        Me.cPasillo.HeaderText = "Pasillo"
        Me.cPasillo.Name = "cPasillo"
        Me.cPasillo.ReadOnly = True
        Me.cPasillo.Visible = False
        '
        'cHilera
        '
        Me.cHilera.HeaderText = "Hilera"
        Me.cHilera.Name = "cHilera"
        Me.cHilera.ReadOnly = True
        Me.cHilera.Visible = False
        '
        'cAltura
        '
        Me.cAltura.HeaderText = "Altura"
        Me.cAltura.Name = "cAltura"
        Me.cAltura.ReadOnly = True
        Me.cAltura.Visible = False
        '
        'cBloqueo
        '
        Me.cBloqueo.HeaderText = "Bloqueo"
        Me.cBloqueo.Name = "cBloqueo"
        Me.cBloqueo.ReadOnly = True
        Me.cBloqueo.Visible = False
        '
        'frmIndicarArticulosPreparacionArticulosCompuestosSalidaTermAlm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 643)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Barra)
        Me.Controls.Add(Me.TextBox1)
        Me.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "frmIndicarArticulosPreparacionArticulosCompuestosSalidaTermAlm"
        Me.ShowIcon = False
        Me.Text = "Artículos Preparación de Articulos Compuestos"
        Me.Barra.ResumeLayout(False)
        Me.Barra.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dgArticulosBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgConceptos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDatosGenerales.ResumeLayout(False)
        Me.PanelDatosGenerales.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
