<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIndicarArticulosPreparacionPedidosSalidaTermAlm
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIndicarArticulosPreparacionPedidosSalidaTermAlm))
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.Barra = New System.Windows.Forms.ToolStrip
        Me.btnContinuar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.btnTodoPreparado = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.btnAñadirUbicacion = New System.Windows.Forms.ToolStripButton
        Me.btnAñadirArticulo = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.btnObservaciones = New System.Windows.Forms.ToolStripButton
        Me.btnBultos = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.btnVerPedido = New System.Windows.Forms.ToolStripButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.dgConceptos = New System.Windows.Forms.DataGridView
        Me.cUbicacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cColor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTalla = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadPreparar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadPreparada = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cConfirmar = New System.Windows.Forms.DataGridViewButtonColumn
        Me.cCantidadConfirmada = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cMedida = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNPedido = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNConcepto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cIndice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCodBarras = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCodBarras2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cReferenciaCliente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCodBarrasCliente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cReferenciaProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCodBarrasProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadMedida = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cDto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cDto2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cImporte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTipoIva = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.cPorcCom = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cValCom = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNCliente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNombreCliente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cAlmacen = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPasillo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cHilera = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cAltura = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cBloqueo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PanelDatosGenerales = New System.Windows.Forms.Panel
        Me.lbDevolucion = New System.Windows.Forms.Label
        Me.lbDescripcion = New System.Windows.Forms.Label
        Me.lbFecha = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbNPreparación = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TimerLectorPuertoSerie = New System.Windows.Forms.Timer(Me.components)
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
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cbPedido = New System.Windows.Forms.ComboBox
        Me.ckPedido = New System.Windows.Forms.CheckBox
        Me.Barra.SuspendLayout()
        Me.Panel2.SuspendLayout()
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
        Me.Barra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnContinuar, Me.ToolStripSeparator2, Me.btnImprimir, Me.ToolStripSeparator6, Me.btnTodoPreparado, Me.ToolStripSeparator3, Me.btnAñadirUbicacion, Me.btnAñadirArticulo, Me.ToolStripSeparator5, Me.btnObservaciones, Me.btnBultos, Me.ToolStripSeparator4, Me.btnVerPedido})
        Me.Barra.Location = New System.Drawing.Point(0, 0)
        Me.Barra.Name = "Barra"
        Me.Barra.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.Barra.Size = New System.Drawing.Size(1109, 55)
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
        'btnAñadirUbicacion
        '
        Me.btnAñadirUbicacion.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirUbicacion.Image = CType(resources.GetObject("btnAñadirUbicacion.Image"), System.Drawing.Image)
        Me.btnAñadirUbicacion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAñadirUbicacion.Name = "btnAñadirUbicacion"
        Me.btnAñadirUbicacion.Size = New System.Drawing.Size(119, 52)
        Me.btnAñadirUbicacion.Text = "Añadir Ubicación"
        Me.btnAñadirUbicacion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnAñadirArticulo
        '
        Me.btnAñadirArticulo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirArticulo.Image = CType(resources.GetObject("btnAñadirArticulo.Image"), System.Drawing.Image)
        Me.btnAñadirArticulo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAñadirArticulo.Name = "btnAñadirArticulo"
        Me.btnAñadirArticulo.Size = New System.Drawing.Size(110, 52)
        Me.btnAñadirArticulo.Text = "Añadir Artículo"
        Me.btnAñadirArticulo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnAñadirArticulo.Visible = False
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
        'btnBultos
        '
        Me.btnBultos.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBultos.Image = CType(resources.GetObject("btnBultos.Image"), System.Drawing.Image)
        Me.btnBultos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBultos.Name = "btnBultos"
        Me.btnBultos.Size = New System.Drawing.Size(52, 52)
        Me.btnBultos.Text = "Bultos"
        Me.btnBultos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 55)
        '
        'btnVerPedido
        '
        Me.btnVerPedido.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerPedido.Image = CType(resources.GetObject("btnVerPedido.Image"), System.Drawing.Image)
        Me.btnVerPedido.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnVerPedido.Name = "btnVerPedido"
        Me.btnVerPedido.Size = New System.Drawing.Size(82, 52)
        Me.btnVerPedido.Text = "Ver Pedido"
        Me.btnVerPedido.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.dgConceptos)
        Me.Panel2.Controls.Add(Me.PanelDatosGenerales)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(0, 55)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1109, 588)
        Me.Panel2.TabIndex = 139
        '
        'dgConceptos
        '
        Me.dgConceptos.AllowUserToAddRows = False
        Me.dgConceptos.AllowUserToDeleteRows = False
        Me.dgConceptos.AllowUserToResizeRows = False
        Me.dgConceptos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgConceptos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cUbicacion, Me.cReferencia, Me.cColor, Me.cTalla, Me.cCantidadPreparar, Me.cCantidadPreparada, Me.cConfirmar, Me.cCantidadConfirmada, Me.cMedida, Me.cArticulo, Me.cNPedido, Me.cNConcepto, Me.cIndice, Me.cNArticulo, Me.cCodBarras, Me.cCodBarras2, Me.cReferenciaCliente, Me.cCodBarrasCliente, Me.cReferenciaProveedor, Me.cCodBarrasProveedor, Me.cCantidadMedida, Me.cPrecio, Me.cDto, Me.cDto2, Me.cImporte, Me.cTipoIva, Me.cPorcCom, Me.cValCom, Me.cNCliente, Me.cNombreCliente, Me.cAlmacen, Me.cPasillo, Me.cHilera, Me.cAltura, Me.cBloqueo})
        Me.dgConceptos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgConceptos.Location = New System.Drawing.Point(0, 130)
        Me.dgConceptos.Name = "dgConceptos"
        Me.dgConceptos.RowHeadersVisible = False
        Me.dgConceptos.RowHeadersWidth = 43
        Me.dgConceptos.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgConceptos.RowTemplate.Height = 30
        Me.dgConceptos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgConceptos.Size = New System.Drawing.Size(1109, 458)
        Me.dgConceptos.TabIndex = 2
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
        Me.cReferencia.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cReferencia.HeaderText = "Referencia"
        Me.cReferencia.Name = "cReferencia"
        Me.cReferencia.ReadOnly = True
        Me.cReferencia.Width = 110
        '
        'cColor
        '
        Me.cColor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cColor.HeaderText = "Color"
        Me.cColor.Name = "cColor"
        Me.cColor.ReadOnly = True
        Me.cColor.Width = 71
        '
        'cTalla
        '
        Me.cTalla.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cTalla.HeaderText = "Talla"
        Me.cTalla.Name = "cTalla"
        Me.cTalla.ReadOnly = True
        Me.cTalla.Width = 67
        '
        'cCantidadPreparar
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadPreparar.DefaultCellStyle = DataGridViewCellStyle1
        Me.cCantidadPreparar.HeaderText = "Preparar"
        Me.cCantidadPreparar.Name = "cCantidadPreparar"
        Me.cCantidadPreparar.ReadOnly = True
        Me.cCantidadPreparar.Width = 80
        '
        'cCantidadPreparada
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadPreparada.DefaultCellStyle = DataGridViewCellStyle2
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
        Me.cArticulo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cArticulo.HeaderText = "Artículo"
        Me.cArticulo.Name = "cArticulo"
        Me.cArticulo.ReadOnly = True
        Me.cArticulo.Width = 89
        '
        'cNPedido
        '
        Me.cNPedido.HeaderText = "Nº Pedido"
        Me.cNPedido.Name = "cNPedido"
        Me.cNPedido.ReadOnly = True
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
        'cPrecio
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecio.DefaultCellStyle = DataGridViewCellStyle3
        Me.cPrecio.HeaderText = "Precio"
        Me.cPrecio.Name = "cPrecio"
        Me.cPrecio.ReadOnly = True
        Me.cPrecio.Visible = False
        Me.cPrecio.Width = 90
        '
        'cDto
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cDto.DefaultCellStyle = DataGridViewCellStyle4
        Me.cDto.HeaderText = "Dto"
        Me.cDto.Name = "cDto"
        Me.cDto.ReadOnly = True
        Me.cDto.Visible = False
        Me.cDto.Width = 70
        '
        'cDto2
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cDto2.DefaultCellStyle = DataGridViewCellStyle5
        Me.cDto2.HeaderText = "Dto 2"
        Me.cDto2.Name = "cDto2"
        Me.cDto2.ReadOnly = True
        Me.cDto2.Visible = False
        Me.cDto2.Width = 70
        '
        'cImporte
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImporte.DefaultCellStyle = DataGridViewCellStyle6
        Me.cImporte.HeaderText = "Importe"
        Me.cImporte.Name = "cImporte"
        Me.cImporte.ReadOnly = True
        Me.cImporte.Visible = False
        Me.cImporte.Width = 90
        '
        'cTipoIva
        '
        Me.cTipoIva.HeaderText = "Iva"
        Me.cTipoIva.Name = "cTipoIva"
        Me.cTipoIva.ReadOnly = True
        Me.cTipoIva.Visible = False
        Me.cTipoIva.Width = 120
        '
        'cPorcCom
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPorcCom.DefaultCellStyle = DataGridViewCellStyle7
        Me.cPorcCom.HeaderText = "% Com."
        Me.cPorcCom.Name = "cPorcCom"
        Me.cPorcCom.ReadOnly = True
        Me.cPorcCom.Visible = False
        Me.cPorcCom.Width = 80
        '
        'cValCom
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cValCom.DefaultCellStyle = DataGridViewCellStyle8
        Me.cValCom.HeaderText = "Comis. "
        Me.cValCom.Name = "cValCom"
        Me.cValCom.ReadOnly = True
        Me.cValCom.Visible = False
        '
        'cNCliente
        '
        Me.cNCliente.HeaderText = "Nº Cliente"
        Me.cNCliente.Name = "cNCliente"
        Me.cNCliente.ReadOnly = True
        Me.cNCliente.Visible = False
        '
        'cNombreCliente
        '
        Me.cNombreCliente.HeaderText = "Nombre Cliente"
        Me.cNombreCliente.Name = "cNombreCliente"
        Me.cNombreCliente.ReadOnly = True
        Me.cNombreCliente.Visible = False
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
        'PanelDatosGenerales
        '
        Me.PanelDatosGenerales.Controls.Add(Me.cbPedido)
        Me.PanelDatosGenerales.Controls.Add(Me.ckPedido)
        Me.PanelDatosGenerales.Controls.Add(Me.lbDevolucion)
        Me.PanelDatosGenerales.Controls.Add(Me.lbDescripcion)
        Me.PanelDatosGenerales.Controls.Add(Me.lbFecha)
        Me.PanelDatosGenerales.Controls.Add(Me.Label2)
        Me.PanelDatosGenerales.Controls.Add(Me.lbNPreparación)
        Me.PanelDatosGenerales.Controls.Add(Me.Label3)
        Me.PanelDatosGenerales.Controls.Add(Me.Label1)
        Me.PanelDatosGenerales.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelDatosGenerales.Location = New System.Drawing.Point(0, 0)
        Me.PanelDatosGenerales.Name = "PanelDatosGenerales"
        Me.PanelDatosGenerales.Size = New System.Drawing.Size(1109, 130)
        Me.PanelDatosGenerales.TabIndex = 1
        '
        'lbDevolucion
        '
        Me.lbDevolucion.BackColor = System.Drawing.Color.LightCoral
        Me.lbDevolucion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbDevolucion.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDevolucion.Location = New System.Drawing.Point(711, 3)
        Me.lbDevolucion.Name = "lbDevolucion"
        Me.lbDevolucion.Size = New System.Drawing.Size(244, 37)
        Me.lbDevolucion.TabIndex = 213
        Me.lbDevolucion.Text = "DEVOLUCIÓN"
        Me.lbDevolucion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbDevolucion.Visible = False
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
        DataGridViewCellStyle9.NullValue = "Artículo"
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº Pedido"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn1.Width = 130
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle10.Format = "dd/MM/yy"
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn2.HeaderText = "Fecha"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn3.HeaderText = "Pedido Proveedor"
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn4.HeaderText = "Proveedor"
        Me.DataGridViewTextBoxColumn4.MaxInputLength = 15
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn5.HeaderText = "Estado"
        Me.DataGridViewTextBoxColumn5.MaxInputLength = 15
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle12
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
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle13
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
        Me.DataGridViewTextBoxColumn10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn10.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn10.MaxInputLength = 100
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Visible = False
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
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle14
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
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle15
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
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn14.HeaderText = "Recibido"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 80
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle17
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
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle18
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
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn17.HeaderText = "Nº Pedido"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 90
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn18.HeaderText = "Ubicaciones Stock"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 70
        '
        'DataGridViewTextBoxColumn19
        '
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn19.HeaderText = "NProveedor"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Visible = False
        Me.DataGridViewTextBoxColumn19.Width = 70
        '
        'DataGridViewTextBoxColumn20
        '
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn20.HeaderText = "Nombre Proveedor"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 90
        '
        'DataGridViewTextBoxColumn21
        '
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn21.HeaderText = "Nº Pedido"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 80
        '
        'DataGridViewTextBoxColumn22
        '
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn22.HeaderText = "Ubicaciones Stock"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        Me.DataGridViewTextBoxColumn22.Width = 90
        '
        'DataGridViewTextBoxColumn23
        '
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn23.HeaderText = "NProveedor"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 80
        '
        'DataGridViewTextBoxColumn24
        '
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn24.HeaderText = "Nombre Proveedor"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn24.Visible = False
        Me.DataGridViewTextBoxColumn24.Width = 90
        '
        'DataGridViewTextBoxColumn25
        '
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn25.HeaderText = "Nº Cliente"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Visible = False
        Me.DataGridViewTextBoxColumn25.Width = 80
        '
        'DataGridViewTextBoxColumn26
        '
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn26.HeaderText = "Ubicacion"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn26.Visible = False
        Me.DataGridViewTextBoxColumn26.Width = 80
        '
        'DataGridViewTextBoxColumn27
        '
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle29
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
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Hilera"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Visible = False
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "Altura"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Visible = False
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "Hilera"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Visible = False
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "Altura"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Visible = False
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "Altura"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Visible = False
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.HeaderText = "Bloqueo"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Visible = False
        '
        'cbPedido
        '
        Me.cbPedido.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPedido.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPedido.FormattingEnabled = True
        Me.cbPedido.Location = New System.Drawing.Point(174, 84)
        Me.cbPedido.Name = "cbPedido"
        Me.cbPedido.Size = New System.Drawing.Size(281, 33)
        Me.cbPedido.TabIndex = 215
        Me.cbPedido.Visible = False
        '
        'ckPedido
        '
        Me.ckPedido.AutoSize = True
        Me.ckPedido.Location = New System.Drawing.Point(44, 94)
        Me.ckPedido.Name = "ckPedido"
        Me.ckPedido.Size = New System.Drawing.Size(124, 20)
        Me.ckPedido.TabIndex = 214
        Me.ckPedido.Text = "Filtrar Pedido"
        Me.ckPedido.UseVisualStyleBackColor = True
        '
        'frmIndicarArticulosPreparacionPedidosSalidaTermAlm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1109, 643)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Barra)
        Me.Controls.Add(Me.TextBox1)
        Me.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "frmIndicarArticulosPreparacionPedidosSalidaTermAlm"
        Me.ShowIcon = False
        Me.Text = "Artículos Preparación de Pedidos de Salida"
        Me.Barra.ResumeLayout(False)
        Me.Barra.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.dgConceptos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDatosGenerales.ResumeLayout(False)
        Me.PanelDatosGenerales.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Barra As System.Windows.Forms.ToolStrip
    Friend WithEvents btnContinuar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnObservaciones As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelDatosGenerales As System.Windows.Forms.Panel
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbNPreparación As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbFecha As System.Windows.Forms.Label
    Friend WithEvents dgConceptos As System.Windows.Forms.DataGridView
    Friend WithEvents lbDescripcion As System.Windows.Forms.Label
    Friend WithEvents btnBultos As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnTodoPreparado As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnAñadirArticulo As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnVerPedido As System.Windows.Forms.ToolStripButton
    Friend WithEvents lbDevolucion As System.Windows.Forms.Label
    Friend WithEvents TimerLectorPuertoSerie As System.Windows.Forms.Timer
    Friend WithEvents btnAñadirUbicacion As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cUbicacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadPreparar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadPreparada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cConfirmar As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cCantidadConfirmada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNPedido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNConcepto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cIndice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarras As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarras2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferenciaCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarrasCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferenciaProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarrasProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDto2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTipoIva As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cPorcCom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cValCom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombreCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAlmacen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPasillo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cHilera As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAltura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cBloqueo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbPedido As System.Windows.Forms.ComboBox
    Friend WithEvents ckPedido As System.Windows.Forms.CheckBox
End Class
