Partial Class frmMateriasPrimas
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMateriasPrimas))
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.barra = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton
        Me.btnModificar = New System.Windows.Forms.ToolStripButton
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnBuscar = New System.Windows.Forms.ToolStripButton
        Me.btnImprimirEtiq = New System.Windows.Forms.ToolStripButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnModificarColor = New System.Windows.Forms.Button
        Me.btnEliminarColor = New System.Windows.Forms.Button
        Me.btnCalidades = New System.Windows.Forms.Button
        Me.btnMarcas = New System.Windows.Forms.Button
        Me.btnAñadirColores = New System.Windows.Forms.Button
        Me.btnEliminarColores = New System.Windows.Forms.Button
        Me.btnAñadirSoporte = New System.Windows.Forms.Button
        Me.btnEliminarSoporte = New System.Windows.Forms.Button
        Me.lbNombre = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lbNMateriaP = New System.Windows.Forms.Label
        Me.btnSiguiente = New System.Windows.Forms.Button
        Me.btnAnterior = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.tpComprasProveedores = New System.Windows.Forms.TabPage
        Me.TablaProveedores = New System.Windows.Forms.ListView
        Me.Codigo = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Proveedor = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.PrecioUltCompra = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.FechaUltCompra = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.NAlbaran = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.NAlbProveedor = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnVerAlbaran = New System.Windows.Forms.Button
        Me.chFechaInicio = New System.Windows.Forms.CheckBox
        Me.dtHasta = New System.Windows.Forms.DateTimePicker
        Me.Label9 = New System.Windows.Forms.Label
        Me.dtDesde = New System.Windows.Forms.DateTimePicker
        Me.Label10 = New System.Windows.Forms.Label
        Me.tpGeneral = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtCantidadMedidaProduccion = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cbMedidaProduccion = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.ckControlLotes = New System.Windows.Forms.CheckBox
        Me.btnSubFamilias = New System.Windows.Forms.Button
        Me.lbRefSubFamilia = New System.Windows.Forms.Label
        Me.btnBuscarSubFamila = New System.Windows.Forms.Button
        Me.lbSubFamilia = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.lbRefCalidad = New System.Windows.Forms.Label
        Me.lbCalidad = New System.Windows.Forms.Label
        Me.lbRefMarca = New System.Windows.Forms.Label
        Me.lbMarca = New System.Windows.Forms.Label
        Me.btnBuscarCalidad = New System.Windows.Forms.Button
        Me.btnBuscarMarca = New System.Windows.Forms.Button
        Me.btnFamilias = New System.Windows.Forms.Button
        Me.lbRefFamilia = New System.Windows.Forms.Label
        Me.btnBuscarFamila = New System.Windows.Forms.Button
        Me.lbFamilia = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtReferencia = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.chDescatalogado = New System.Windows.Forms.CheckBox
        Me.cbMedida = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtNombre = New System.Windows.Forms.TextBox
        Me.txtObservaciones = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtCodigo = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.lbCodGrupoColores = New System.Windows.Forms.Label
        Me.lbGrupoColor = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tpColores = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.gbColores = New System.Windows.Forms.GroupBox
        Me.dgColores = New System.Windows.Forms.DataGridView
        Me.cColorColores = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cColorInglesColores = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.tpStock = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.dgStockAlmacenes = New System.Windows.Forms.DataGridView
        Me.tpDatosProveedores = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.dgReferenciasProveedores = New GestionComercial.DataGridViewIntro
        Me.cNProveedorDatosProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cProveedorDatosProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cReferenciaDatosProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCodigoBarrasDatosProveedores = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cDescripcionDatosProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cColorDatosProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecioCosteDatosProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecioMedioDatosProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.udNFacturasPrecioMedio = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnActualizarPrecioMedio = New System.Windows.Forms.Button
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.txtPrecioCoste = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.tpFT = New System.Windows.Forms.TabPage
        Me.Panel33 = New System.Windows.Forms.Panel
        Me.Panel35 = New System.Windows.Forms.Panel
        Me.PanelFTUnica = New System.Windows.Forms.Panel
        Me.dgListaColumnas = New System.Windows.Forms.DataGridView
        Me.cCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTipo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cValor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cValorCombo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCampoImpresion = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.Panel34 = New System.Windows.Forms.Panel
        Me.Panel36 = New System.Windows.Forms.Panel
        Me.pModificarPlantilla = New System.Windows.Forms.Panel
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.cbPlantillas = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Panel39 = New System.Windows.Forms.Panel
        Me.ckModificarPlantilla = New System.Windows.Forms.CheckBox
        Me.tpSoportes = New System.Windows.Forms.TabPage
        Me.gbSoportes = New System.Windows.Forms.GroupBox
        Me.dgSoportes = New System.Windows.Forms.DataGridView
        Me.cNSoporte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNombreSoporte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgPesoSoporte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel6 = New System.Windows.Forms.Panel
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
        Me.cColorStock = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cStockActual = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cStockMinimo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCodBarras = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cDetalleStock = New System.Windows.Forms.DataGridViewButtonColumn
        Me.cImprEtiqueta = New System.Windows.Forms.DataGridViewButtonColumn
        Me.barra.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tpComprasProveedores.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.tpGeneral.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpColores.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.gbColores.SuspendLayout()
        CType(Me.dgColores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel20.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.tpStock.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.dgStockAlmacenes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDatosProveedores.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgReferenciasProveedores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.udNFacturasPrecioMedio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.tpFT.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.PanelFTUnica.SuspendLayout()
        CType(Me.dgListaColumnas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pModificarPlantilla.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.tpSoportes.SuspendLayout()
        Me.gbSoportes.SuspendLayout()
        CType(Me.dgSoportes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'barra
        '
        Me.barra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar, Me.btnEliminar, Me.ToolStripSeparator2, Me.btnBuscar, Me.btnImprimirEtiq})
        Me.barra.Location = New System.Drawing.Point(0, 0)
        Me.barra.Name = "barra"
        Me.barra.Size = New System.Drawing.Size(950, 25)
        Me.barra.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.barra, "Actualizar Precios de Coste")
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
        'btnImprimirEtiq
        '
        Me.btnImprimirEtiq.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimirEtiq.Image = CType(resources.GetObject("btnImprimirEtiq.Image"), System.Drawing.Image)
        Me.btnImprimirEtiq.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimirEtiq.Name = "btnImprimirEtiq"
        Me.btnImprimirEtiq.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimirEtiq.Text = "Imprimir Etiq."
        Me.btnImprimirEtiq.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnModificarColor
        '
        Me.btnModificarColor.BackColor = System.Drawing.Color.White
        Me.btnModificarColor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarColor.Image = CType(resources.GetObject("btnModificarColor.Image"), System.Drawing.Image)
        Me.btnModificarColor.Location = New System.Drawing.Point(713, 17)
        Me.btnModificarColor.Name = "btnModificarColor"
        Me.btnModificarColor.Size = New System.Drawing.Size(27, 22)
        Me.btnModificarColor.TabIndex = 265
        Me.ToolTip1.SetToolTip(Me.btnModificarColor, "Crear Temporada")
        Me.btnModificarColor.UseVisualStyleBackColor = False
        '
        'btnEliminarColor
        '
        Me.btnEliminarColor.BackColor = System.Drawing.Color.White
        Me.btnEliminarColor.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarColor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarColor.Image = CType(resources.GetObject("btnEliminarColor.Image"), System.Drawing.Image)
        Me.btnEliminarColor.Location = New System.Drawing.Point(742, 17)
        Me.btnEliminarColor.Name = "btnEliminarColor"
        Me.btnEliminarColor.Size = New System.Drawing.Size(27, 22)
        Me.btnEliminarColor.TabIndex = 270
        Me.btnEliminarColor.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnEliminarColor, "Eliminar Grupo de Colores")
        Me.btnEliminarColor.UseVisualStyleBackColor = False
        '
        'btnCalidades
        '
        Me.btnCalidades.BackColor = System.Drawing.Color.White
        Me.btnCalidades.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalidades.Image = CType(resources.GetObject("btnCalidades.Image"), System.Drawing.Image)
        Me.btnCalidades.Location = New System.Drawing.Point(749, 156)
        Me.btnCalidades.Name = "btnCalidades"
        Me.btnCalidades.Size = New System.Drawing.Size(27, 21)
        Me.btnCalidades.TabIndex = 276
        Me.ToolTip1.SetToolTip(Me.btnCalidades, "Crear Temporada")
        Me.btnCalidades.UseVisualStyleBackColor = False
        '
        'btnMarcas
        '
        Me.btnMarcas.BackColor = System.Drawing.Color.White
        Me.btnMarcas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMarcas.Image = CType(resources.GetObject("btnMarcas.Image"), System.Drawing.Image)
        Me.btnMarcas.Location = New System.Drawing.Point(749, 130)
        Me.btnMarcas.Name = "btnMarcas"
        Me.btnMarcas.Size = New System.Drawing.Size(27, 21)
        Me.btnMarcas.TabIndex = 274
        Me.ToolTip1.SetToolTip(Me.btnMarcas, "Crear Temporada")
        Me.btnMarcas.UseVisualStyleBackColor = False
        '
        'btnAñadirColores
        '
        Me.btnAñadirColores.BackColor = System.Drawing.Color.White
        Me.btnAñadirColores.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirColores.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirColores.Image = CType(resources.GetObject("btnAñadirColores.Image"), System.Drawing.Image)
        Me.btnAñadirColores.Location = New System.Drawing.Point(7, 3)
        Me.btnAñadirColores.Name = "btnAñadirColores"
        Me.btnAñadirColores.Size = New System.Drawing.Size(27, 27)
        Me.btnAñadirColores.TabIndex = 163
        Me.btnAñadirColores.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnAñadirColores, "Añadir Colores")
        Me.btnAñadirColores.UseVisualStyleBackColor = False
        '
        'btnEliminarColores
        '
        Me.btnEliminarColores.BackColor = System.Drawing.Color.White
        Me.btnEliminarColores.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarColores.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarColores.Image = CType(resources.GetObject("btnEliminarColores.Image"), System.Drawing.Image)
        Me.btnEliminarColores.Location = New System.Drawing.Point(7, 36)
        Me.btnEliminarColores.Name = "btnEliminarColores"
        Me.btnEliminarColores.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminarColores.TabIndex = 164
        Me.btnEliminarColores.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnEliminarColores, "Eliminar Colores")
        Me.btnEliminarColores.UseVisualStyleBackColor = False
        '
        'btnAñadirSoporte
        '
        Me.btnAñadirSoporte.BackColor = System.Drawing.Color.White
        Me.btnAñadirSoporte.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirSoporte.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirSoporte.Image = CType(resources.GetObject("btnAñadirSoporte.Image"), System.Drawing.Image)
        Me.btnAñadirSoporte.Location = New System.Drawing.Point(7, 3)
        Me.btnAñadirSoporte.Name = "btnAñadirSoporte"
        Me.btnAñadirSoporte.Size = New System.Drawing.Size(27, 27)
        Me.btnAñadirSoporte.TabIndex = 163
        Me.btnAñadirSoporte.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnAñadirSoporte, "Añadir Colores")
        Me.btnAñadirSoporte.UseVisualStyleBackColor = False
        '
        'btnEliminarSoporte
        '
        Me.btnEliminarSoporte.BackColor = System.Drawing.Color.White
        Me.btnEliminarSoporte.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarSoporte.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarSoporte.Image = CType(resources.GetObject("btnEliminarSoporte.Image"), System.Drawing.Image)
        Me.btnEliminarSoporte.Location = New System.Drawing.Point(7, 36)
        Me.btnEliminarSoporte.Name = "btnEliminarSoporte"
        Me.btnEliminarSoporte.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminarSoporte.TabIndex = 164
        Me.btnEliminarSoporte.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnEliminarSoporte, "Eliminar Colores")
        Me.btnEliminarSoporte.UseVisualStyleBackColor = False
        '
        'lbNombre
        '
        Me.lbNombre.BackColor = System.Drawing.SystemColors.Info
        Me.lbNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNombre.Location = New System.Drawing.Point(148, 10)
        Me.lbNombre.Name = "lbNombre"
        Me.lbNombre.Size = New System.Drawing.Size(487, 21)
        Me.lbNombre.TabIndex = 8
        Me.lbNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 13)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(67, 15)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "Código :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbNMateriaP
        '
        Me.lbNMateriaP.BackColor = System.Drawing.SystemColors.Info
        Me.lbNMateriaP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNMateriaP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNMateriaP.Location = New System.Drawing.Point(79, 10)
        Me.lbNMateriaP.Name = "lbNMateriaP"
        Me.lbNMateriaP.Size = New System.Drawing.Size(63, 21)
        Me.lbNMateriaP.TabIndex = 7
        Me.lbNMateriaP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSiguiente
        '
        Me.btnSiguiente.Enabled = False
        Me.btnSiguiente.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSiguiente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSiguiente.Image = CType(resources.GetObject("btnSiguiente.Image"), System.Drawing.Image)
        Me.btnSiguiente.Location = New System.Drawing.Point(683, 3)
        Me.btnSiguiente.Name = "btnSiguiente"
        Me.btnSiguiente.Size = New System.Drawing.Size(39, 37)
        Me.btnSiguiente.TabIndex = 161
        '
        'btnAnterior
        '
        Me.btnAnterior.Enabled = False
        Me.btnAnterior.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnterior.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnAnterior.Image = CType(resources.GetObject("btnAnterior.Image"), System.Drawing.Image)
        Me.btnAnterior.Location = New System.Drawing.Point(642, 3)
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.Size = New System.Drawing.Size(39, 37)
        Me.btnAnterior.TabIndex = 160
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lbNombre)
        Me.Panel1.Controls.Add(Me.lbNMateriaP)
        Me.Panel1.Controls.Add(Me.btnSiguiente)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.btnAnterior)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(950, 46)
        Me.Panel1.TabIndex = 1
        '
        'tpComprasProveedores
        '
        Me.tpComprasProveedores.Controls.Add(Me.TablaProveedores)
        Me.tpComprasProveedores.Controls.Add(Me.Panel3)
        Me.tpComprasProveedores.Location = New System.Drawing.Point(4, 22)
        Me.tpComprasProveedores.Name = "tpComprasProveedores"
        Me.tpComprasProveedores.Size = New System.Drawing.Size(946, 446)
        Me.tpComprasProveedores.TabIndex = 1
        Me.tpComprasProveedores.Text = "Compras a Proveedores"
        Me.tpComprasProveedores.UseVisualStyleBackColor = True
        '
        'TablaProveedores
        '
        Me.TablaProveedores.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Codigo, Me.Proveedor, Me.PrecioUltCompra, Me.FechaUltCompra, Me.NAlbaran, Me.NAlbProveedor, Me.ColumnHeader2})
        Me.TablaProveedores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaProveedores.FullRowSelect = True
        Me.TablaProveedores.GridLines = True
        Me.TablaProveedores.Location = New System.Drawing.Point(0, 42)
        Me.TablaProveedores.Name = "TablaProveedores"
        Me.TablaProveedores.Size = New System.Drawing.Size(946, 404)
        Me.TablaProveedores.TabIndex = 0
        Me.TablaProveedores.UseCompatibleStateImageBehavior = False
        Me.TablaProveedores.View = System.Windows.Forms.View.Details
        '
        'Codigo
        '
        Me.Codigo.Text = "Codigo"
        Me.Codigo.Width = 0
        '
        'Proveedor
        '
        Me.Proveedor.Text = "Proveedor"
        Me.Proveedor.Width = 300
        '
        'PrecioUltCompra
        '
        Me.PrecioUltCompra.Text = "Precio Compra"
        Me.PrecioUltCompra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PrecioUltCompra.Width = 130
        '
        'FechaUltCompra
        '
        Me.FechaUltCompra.Text = "Fecha Compra"
        Me.FechaUltCompra.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FechaUltCompra.Width = 130
        '
        'NAlbaran
        '
        Me.NAlbaran.Text = "Nº Fact."
        Me.NAlbaran.Width = 90
        '
        'NAlbProveedor
        '
        Me.NAlbProveedor.Text = "Nº Fact. Pro."
        Me.NAlbProveedor.Width = 90
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Archivado"
        Me.ColumnHeader2.Width = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnVerAlbaran)
        Me.Panel3.Controls.Add(Me.chFechaInicio)
        Me.Panel3.Controls.Add(Me.dtHasta)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.dtDesde)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(946, 42)
        Me.Panel3.TabIndex = 1
        '
        'btnVerAlbaran
        '
        Me.btnVerAlbaran.Location = New System.Drawing.Point(432, 8)
        Me.btnVerAlbaran.Name = "btnVerAlbaran"
        Me.btnVerAlbaran.Size = New System.Drawing.Size(129, 23)
        Me.btnVerAlbaran.TabIndex = 157
        Me.btnVerAlbaran.Text = "Ver Factura"
        Me.btnVerAlbaran.UseVisualStyleBackColor = True
        '
        'chFechaInicio
        '
        Me.chFechaInicio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFechaInicio.Location = New System.Drawing.Point(8, 13)
        Me.chFechaInicio.Name = "chFechaInicio"
        Me.chFechaInicio.Size = New System.Drawing.Size(61, 15)
        Me.chFechaInicio.TabIndex = 156
        Me.chFechaInicio.Text = "Fecha"
        '
        'dtHasta
        '
        Me.dtHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta.Location = New System.Drawing.Point(279, 10)
        Me.dtHasta.Name = "dtHasta"
        Me.dtHasta.Size = New System.Drawing.Size(95, 21)
        Me.dtHasta.TabIndex = 155
        Me.dtHasta.Visible = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(225, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 15)
        Me.Label9.TabIndex = 154
        Me.Label9.Text = "Hasta:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label9.Visible = False
        '
        'dtDesde
        '
        Me.dtDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde.Location = New System.Drawing.Point(126, 10)
        Me.dtDesde.Name = "dtDesde"
        Me.dtDesde.Size = New System.Drawing.Size(95, 21)
        Me.dtDesde.TabIndex = 153
        Me.dtDesde.Visible = False
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(72, 13)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(50, 15)
        Me.Label10.TabIndex = 152
        Me.Label10.Text = "Desde:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label10.Visible = False
        '
        'tpGeneral
        '
        Me.tpGeneral.Controls.Add(Me.GroupBox2)
        Me.tpGeneral.Controls.Add(Me.Panel2)
        Me.tpGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tpGeneral.Name = "tpGeneral"
        Me.tpGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGeneral.Size = New System.Drawing.Size(942, 442)
        Me.tpGeneral.TabIndex = 0
        Me.tpGeneral.Text = "General"
        Me.tpGeneral.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtCantidadMedidaProduccion)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.cbMedidaProduccion)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.ckControlLotes)
        Me.GroupBox2.Controls.Add(Me.btnSubFamilias)
        Me.GroupBox2.Controls.Add(Me.lbRefSubFamilia)
        Me.GroupBox2.Controls.Add(Me.btnBuscarSubFamila)
        Me.GroupBox2.Controls.Add(Me.lbSubFamilia)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.lbRefCalidad)
        Me.GroupBox2.Controls.Add(Me.lbCalidad)
        Me.GroupBox2.Controls.Add(Me.lbRefMarca)
        Me.GroupBox2.Controls.Add(Me.lbMarca)
        Me.GroupBox2.Controls.Add(Me.btnBuscarCalidad)
        Me.GroupBox2.Controls.Add(Me.btnBuscarMarca)
        Me.GroupBox2.Controls.Add(Me.btnFamilias)
        Me.GroupBox2.Controls.Add(Me.lbRefFamilia)
        Me.GroupBox2.Controls.Add(Me.btnBuscarFamila)
        Me.GroupBox2.Controls.Add(Me.lbFamilia)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.btnCalidades)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.btnMarcas)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.txtReferencia)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.chDescatalogado)
        Me.GroupBox2.Controls.Add(Me.cbMedida)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtNombre)
        Me.GroupBox2.Controls.Add(Me.txtObservaciones)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(3, 36)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(936, 403)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'txtCantidadMedidaProduccion
        '
        Me.txtCantidadMedidaProduccion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantidadMedidaProduccion.Location = New System.Drawing.Point(685, 230)
        Me.txtCantidadMedidaProduccion.MaxLength = 12
        Me.txtCantidadMedidaProduccion.Name = "txtCantidadMedidaProduccion"
        Me.txtCantidadMedidaProduccion.Size = New System.Drawing.Size(91, 21)
        Me.txtCantidadMedidaProduccion.TabIndex = 293
        Me.txtCantidadMedidaProduccion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(385, 235)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(297, 13)
        Me.Label3.TabIndex = 294
        Me.Label3.Text = "Relacion de Cantidad Medida Producción en Stock:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbMedidaProduccion
        '
        Me.cbMedidaProduccion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMedidaProduccion.FormattingEnabled = True
        Me.cbMedidaProduccion.Items.AddRange(New Object() {"m", "m2", "Kg", "Ud"})
        Me.cbMedidaProduccion.Location = New System.Drawing.Point(317, 230)
        Me.cbMedidaProduccion.Name = "cbMedidaProduccion"
        Me.cbMedidaProduccion.Size = New System.Drawing.Size(49, 21)
        Me.cbMedidaProduccion.TabIndex = 291
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(193, 233)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(118, 13)
        Me.Label6.TabIndex = 292
        Me.Label6.Text = "Medida Producción:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckControlLotes
        '
        Me.ckControlLotes.AutoSize = True
        Me.ckControlLotes.Location = New System.Drawing.Point(285, 47)
        Me.ckControlLotes.Name = "ckControlLotes"
        Me.ckControlLotes.Size = New System.Drawing.Size(170, 17)
        Me.ckControlLotes.TabIndex = 6
        Me.ckControlLotes.Text = "Realizar Control de Lotes"
        Me.ckControlLotes.UseVisualStyleBackColor = True
        '
        'btnSubFamilias
        '
        Me.btnSubFamilias.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubFamilias.Image = CType(resources.GetObject("btnSubFamilias.Image"), System.Drawing.Image)
        Me.btnSubFamilias.Location = New System.Drawing.Point(749, 105)
        Me.btnSubFamilias.Name = "btnSubFamilias"
        Me.btnSubFamilias.Size = New System.Drawing.Size(27, 21)
        Me.btnSubFamilias.TabIndex = 287
        Me.btnSubFamilias.TabStop = False
        '
        'lbRefSubFamilia
        '
        Me.lbRefSubFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefSubFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefSubFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefSubFamilia.Location = New System.Drawing.Point(133, 105)
        Me.lbRefSubFamilia.Name = "lbRefSubFamilia"
        Me.lbRefSubFamilia.Size = New System.Drawing.Size(102, 21)
        Me.lbRefSubFamilia.TabIndex = 290
        Me.lbRefSubFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarSubFamila
        '
        Me.btnBuscarSubFamila.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarSubFamila.Image = CType(resources.GetObject("btnBuscarSubFamila.Image"), System.Drawing.Image)
        Me.btnBuscarSubFamila.Location = New System.Drawing.Point(719, 105)
        Me.btnBuscarSubFamila.Name = "btnBuscarSubFamila"
        Me.btnBuscarSubFamila.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarSubFamila.TabIndex = 286
        Me.btnBuscarSubFamila.TabStop = False
        '
        'lbSubFamilia
        '
        Me.lbSubFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbSubFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbSubFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSubFamilia.Location = New System.Drawing.Point(241, 105)
        Me.lbSubFamilia.Name = "lbSubFamilia"
        Me.lbSubFamilia.Size = New System.Drawing.Size(476, 21)
        Me.lbSubFamilia.TabIndex = 289
        Me.lbSubFamilia.Text = "<NINGUNA>"
        Me.lbSubFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(51, 109)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(76, 13)
        Me.Label32.TabIndex = 288
        Me.Label32.Text = "Subfamilia :"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbRefCalidad
        '
        Me.lbRefCalidad.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefCalidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefCalidad.Location = New System.Drawing.Point(133, 156)
        Me.lbRefCalidad.Name = "lbRefCalidad"
        Me.lbRefCalidad.Size = New System.Drawing.Size(102, 21)
        Me.lbRefCalidad.TabIndex = 285
        Me.lbRefCalidad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCalidad
        '
        Me.lbCalidad.BackColor = System.Drawing.SystemColors.Info
        Me.lbCalidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCalidad.Location = New System.Drawing.Point(241, 156)
        Me.lbCalidad.Name = "lbCalidad"
        Me.lbCalidad.Size = New System.Drawing.Size(476, 21)
        Me.lbCalidad.TabIndex = 284
        Me.lbCalidad.Text = "<NINGUNA>"
        Me.lbCalidad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbRefMarca
        '
        Me.lbRefMarca.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefMarca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefMarca.Location = New System.Drawing.Point(133, 130)
        Me.lbRefMarca.Name = "lbRefMarca"
        Me.lbRefMarca.Size = New System.Drawing.Size(102, 21)
        Me.lbRefMarca.TabIndex = 283
        Me.lbRefMarca.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbMarca
        '
        Me.lbMarca.BackColor = System.Drawing.SystemColors.Info
        Me.lbMarca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMarca.Location = New System.Drawing.Point(241, 130)
        Me.lbMarca.Name = "lbMarca"
        Me.lbMarca.Size = New System.Drawing.Size(476, 21)
        Me.lbMarca.TabIndex = 282
        Me.lbMarca.Text = "<NINGUNA>"
        Me.lbMarca.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarCalidad
        '
        Me.btnBuscarCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCalidad.Image = CType(resources.GetObject("btnBuscarCalidad.Image"), System.Drawing.Image)
        Me.btnBuscarCalidad.Location = New System.Drawing.Point(719, 156)
        Me.btnBuscarCalidad.Name = "btnBuscarCalidad"
        Me.btnBuscarCalidad.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarCalidad.TabIndex = 275
        Me.btnBuscarCalidad.TabStop = False
        '
        'btnBuscarMarca
        '
        Me.btnBuscarMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarMarca.Image = CType(resources.GetObject("btnBuscarMarca.Image"), System.Drawing.Image)
        Me.btnBuscarMarca.Location = New System.Drawing.Point(719, 130)
        Me.btnBuscarMarca.Name = "btnBuscarMarca"
        Me.btnBuscarMarca.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarMarca.TabIndex = 273
        Me.btnBuscarMarca.TabStop = False
        '
        'btnFamilias
        '
        Me.btnFamilias.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFamilias.Image = CType(resources.GetObject("btnFamilias.Image"), System.Drawing.Image)
        Me.btnFamilias.Location = New System.Drawing.Point(749, 79)
        Me.btnFamilias.Name = "btnFamilias"
        Me.btnFamilias.Size = New System.Drawing.Size(27, 21)
        Me.btnFamilias.TabIndex = 272
        Me.btnFamilias.TabStop = False
        '
        'lbRefFamilia
        '
        Me.lbRefFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefFamilia.Location = New System.Drawing.Point(133, 79)
        Me.lbRefFamilia.Name = "lbRefFamilia"
        Me.lbRefFamilia.Size = New System.Drawing.Size(102, 21)
        Me.lbRefFamilia.TabIndex = 281
        Me.lbRefFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarFamila
        '
        Me.btnBuscarFamila.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarFamila.Image = CType(resources.GetObject("btnBuscarFamila.Image"), System.Drawing.Image)
        Me.btnBuscarFamila.Location = New System.Drawing.Point(719, 79)
        Me.btnBuscarFamila.Name = "btnBuscarFamila"
        Me.btnBuscarFamila.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarFamila.TabIndex = 271
        Me.btnBuscarFamila.TabStop = False
        '
        'lbFamilia
        '
        Me.lbFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFamilia.Location = New System.Drawing.Point(241, 79)
        Me.lbFamilia.Name = "lbFamilia"
        Me.lbFamilia.Size = New System.Drawing.Size(476, 21)
        Me.lbFamilia.TabIndex = 280
        Me.lbFamilia.Text = "<NINGUNA>"
        Me.lbFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(71, 82)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 13)
        Me.Label15.TabIndex = 279
        Me.Label15.Text = "Familia :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(68, 159)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 13)
        Me.Label12.TabIndex = 278
        Me.Label12.Text = "Calidad :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(77, 134)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(50, 13)
        Me.Label16.TabIndex = 277
        Me.Label16.Text = "Marca :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtReferencia
        '
        Me.txtReferencia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferencia.Location = New System.Drawing.Point(582, 20)
        Me.txtReferencia.MaxLength = 200
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Size = New System.Drawing.Size(135, 21)
        Me.txtReferencia.TabIndex = 268
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(499, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(77, 13)
        Me.Label11.TabIndex = 269
        Me.Label11.Text = "Referencia :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chDescatalogado
        '
        Me.chDescatalogado.AutoSize = True
        Me.chDescatalogado.Location = New System.Drawing.Point(133, 47)
        Me.chDescatalogado.Name = "chDescatalogado"
        Me.chDescatalogado.Size = New System.Drawing.Size(110, 17)
        Me.chDescatalogado.TabIndex = 5
        Me.chDescatalogado.Text = "Descatalogado"
        Me.chDescatalogado.UseVisualStyleBackColor = True
        '
        'cbMedida
        '
        Me.cbMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMedida.FormattingEnabled = True
        Me.cbMedida.Items.AddRange(New Object() {"m", "m2", "Kg", "Ud"})
        Me.cbMedida.Location = New System.Drawing.Point(133, 230)
        Me.cbMedida.Name = "cbMedida"
        Me.cbMedida.Size = New System.Drawing.Size(49, 21)
        Me.cbMedida.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(19, 233)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 13)
        Me.Label1.TabIndex = 198
        Me.Label1.Text = "Medida Compras:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(981, 111)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(15, 15)
        Me.Label4.TabIndex = 197
        Me.Label4.Text = "€"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Visible = False
        '
        'txtNombre
        '
        Me.txtNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Location = New System.Drawing.Point(133, 20)
        Me.txtNombre.MaxLength = 200
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(360, 21)
        Me.txtNombre.TabIndex = 0
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Location = New System.Drawing.Point(133, 274)
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservaciones.Size = New System.Drawing.Size(640, 79)
        Me.txtObservaciones.TabIndex = 7
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(22, 276)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(107, 15)
        Me.Label34.TabIndex = 194
        Me.Label34.Text = "Observaciones :"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(50, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 15)
        Me.Label2.TabIndex = 156
        Me.Label2.Text = "Nombre :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtCodigo)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(936, 33)
        Me.Panel2.TabIndex = 0
        '
        'txtCodigo
        '
        Me.txtCodigo.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.txtCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(72, 7)
        Me.txtCodigo.MaxLength = 4
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.ReadOnly = True
        Me.txtCodigo.Size = New System.Drawing.Size(48, 21)
        Me.txtCodigo.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(12, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 15)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Código:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbCodGrupoColores
        '
        Me.lbCodGrupoColores.BackColor = System.Drawing.SystemColors.Info
        Me.lbCodGrupoColores.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCodGrupoColores.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCodGrupoColores.Location = New System.Drawing.Point(127, 17)
        Me.lbCodGrupoColores.Name = "lbCodGrupoColores"
        Me.lbCodGrupoColores.Size = New System.Drawing.Size(102, 21)
        Me.lbCodGrupoColores.TabIndex = 267
        Me.lbCodGrupoColores.Text = "0"
        Me.lbCodGrupoColores.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbGrupoColor
        '
        Me.lbGrupoColor.BackColor = System.Drawing.SystemColors.Info
        Me.lbGrupoColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbGrupoColor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbGrupoColor.Location = New System.Drawing.Point(235, 17)
        Me.lbGrupoColor.Name = "lbGrupoColor"
        Me.lbGrupoColor.Size = New System.Drawing.Size(476, 21)
        Me.lbGrupoColor.TabIndex = 266
        Me.lbGrupoColor.Text = "SIN COLOR"
        Me.lbGrupoColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(22, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(99, 13)
        Me.Label7.TabIndex = 204
        Me.Label7.Text = "Grupo Colores :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpGeneral)
        Me.TabControl1.Controls.Add(Me.tpColores)
        Me.TabControl1.Controls.Add(Me.tpStock)
        Me.TabControl1.Controls.Add(Me.tpDatosProveedores)
        Me.TabControl1.Controls.Add(Me.tpComprasProveedores)
        Me.TabControl1.Controls.Add(Me.tpFT)
        Me.TabControl1.Controls.Add(Me.tpSoportes)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 71)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(950, 468)
        Me.TabControl1.TabIndex = 2
        '
        'tpColores
        '
        Me.tpColores.Controls.Add(Me.GroupBox3)
        Me.tpColores.Location = New System.Drawing.Point(4, 22)
        Me.tpColores.Name = "tpColores"
        Me.tpColores.Padding = New System.Windows.Forms.Padding(3)
        Me.tpColores.Size = New System.Drawing.Size(942, 442)
        Me.tpColores.TabIndex = 4
        Me.tpColores.Text = "Colores"
        Me.tpColores.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.gbColores)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(5)
        Me.GroupBox3.Size = New System.Drawing.Size(936, 436)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Tallas y Colores del Artículo"
        '
        'gbColores
        '
        Me.gbColores.Controls.Add(Me.dgColores)
        Me.gbColores.Controls.Add(Me.Panel20)
        Me.gbColores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbColores.Location = New System.Drawing.Point(5, 68)
        Me.gbColores.Name = "gbColores"
        Me.gbColores.Size = New System.Drawing.Size(926, 363)
        Me.gbColores.TabIndex = 250
        Me.gbColores.TabStop = False
        Me.gbColores.Text = "Colores"
        '
        'dgColores
        '
        Me.dgColores.AllowUserToResizeColumns = False
        Me.dgColores.AllowUserToResizeRows = False
        Me.dgColores.BackgroundColor = System.Drawing.Color.White
        Me.dgColores.ColumnHeadersHeight = 21
        Me.dgColores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgColores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cColorColores, Me.cColorInglesColores})
        Me.dgColores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgColores.Location = New System.Drawing.Point(3, 17)
        Me.dgColores.Name = "dgColores"
        Me.dgColores.RowHeadersWidth = 43
        Me.dgColores.Size = New System.Drawing.Size(883, 343)
        Me.dgColores.TabIndex = 8
        '
        'cColorColores
        '
        Me.cColorColores.HeaderText = "Color"
        Me.cColorColores.Name = "cColorColores"
        Me.cColorColores.Width = 150
        '
        'cColorInglesColores
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cColorInglesColores.DefaultCellStyle = DataGridViewCellStyle11
        Me.cColorInglesColores.HeaderText = "Color Inglés"
        Me.cColorInglesColores.Name = "cColorInglesColores"
        Me.cColorInglesColores.ReadOnly = True
        Me.cColorInglesColores.Width = 150
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.btnAñadirColores)
        Me.Panel20.Controls.Add(Me.btnEliminarColores)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel20.Location = New System.Drawing.Point(886, 17)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(37, 343)
        Me.Panel20.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lbCodGrupoColores)
        Me.GroupBox4.Controls.Add(Me.btnEliminarColor)
        Me.GroupBox4.Controls.Add(Me.lbGrupoColor)
        Me.GroupBox4.Controls.Add(Me.btnModificarColor)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Location = New System.Drawing.Point(5, 19)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(926, 49)
        Me.GroupBox4.TabIndex = 248
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Grupos de Colores"
        '
        'tpStock
        '
        Me.tpStock.Controls.Add(Me.GroupBox5)
        Me.tpStock.Location = New System.Drawing.Point(4, 22)
        Me.tpStock.Name = "tpStock"
        Me.tpStock.Padding = New System.Windows.Forms.Padding(3)
        Me.tpStock.Size = New System.Drawing.Size(942, 442)
        Me.tpStock.TabIndex = 5
        Me.tpStock.Text = "Stock"
        Me.tpStock.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.dgStockAlmacenes)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(936, 436)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Stock de la Materia Prima"
        '
        'dgStockAlmacenes
        '
        Me.dgStockAlmacenes.AllowUserToAddRows = False
        Me.dgStockAlmacenes.AllowUserToDeleteRows = False
        Me.dgStockAlmacenes.AllowUserToResizeColumns = False
        Me.dgStockAlmacenes.AllowUserToResizeRows = False
        Me.dgStockAlmacenes.BackgroundColor = System.Drawing.Color.White
        Me.dgStockAlmacenes.ColumnHeadersHeight = 21
        Me.dgStockAlmacenes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgStockAlmacenes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cColorStock, Me.cStockActual, Me.cStockMinimo, Me.cCodBarras, Me.cDetalleStock, Me.cImprEtiqueta})
        Me.dgStockAlmacenes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgStockAlmacenes.Location = New System.Drawing.Point(3, 17)
        Me.dgStockAlmacenes.Name = "dgStockAlmacenes"
        Me.dgStockAlmacenes.RowHeadersVisible = False
        Me.dgStockAlmacenes.RowHeadersWidth = 43
        Me.dgStockAlmacenes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgStockAlmacenes.Size = New System.Drawing.Size(930, 416)
        Me.dgStockAlmacenes.TabIndex = 7
        '
        'tpDatosProveedores
        '
        Me.tpDatosProveedores.Controls.Add(Me.GroupBox1)
        Me.tpDatosProveedores.Location = New System.Drawing.Point(4, 22)
        Me.tpDatosProveedores.Name = "tpDatosProveedores"
        Me.tpDatosProveedores.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDatosProveedores.Size = New System.Drawing.Size(946, 446)
        Me.tpDatosProveedores.TabIndex = 3
        Me.tpDatosProveedores.Text = "Datos de Proveedores"
        Me.tpDatosProveedores.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dgReferenciasProveedores)
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(940, 440)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Datos de Proveedores"
        '
        'dgReferenciasProveedores
        '
        Me.dgReferenciasProveedores.AllowUserToResizeRows = False
        Me.dgReferenciasProveedores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgReferenciasProveedores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNProveedorDatosProveedor, Me.cProveedorDatosProveedor, Me.cReferenciaDatosProveedor, Me.cCodigoBarrasDatosProveedores, Me.cDescripcionDatosProveedor, Me.cColorDatosProveedor, Me.cPrecioCosteDatosProveedor, Me.cPrecioMedioDatosProveedor})
        Me.dgReferenciasProveedores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgReferenciasProveedores.Location = New System.Drawing.Point(3, 61)
        Me.dgReferenciasProveedores.Name = "dgReferenciasProveedores"
        Me.dgReferenciasProveedores.Size = New System.Drawing.Size(934, 332)
        Me.dgReferenciasProveedores.TabIndex = 1
        '
        'cNProveedorDatosProveedor
        '
        Me.cNProveedorDatosProveedor.DataPropertyName = "NProveedor"
        Me.cNProveedorDatosProveedor.Frozen = True
        Me.cNProveedorDatosProveedor.HeaderText = "Nº Proveedor"
        Me.cNProveedorDatosProveedor.Name = "cNProveedorDatosProveedor"
        Me.cNProveedorDatosProveedor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cProveedorDatosProveedor
        '
        Me.cProveedorDatosProveedor.DataPropertyName = "Nombre"
        Me.cProveedorDatosProveedor.Frozen = True
        Me.cProveedorDatosProveedor.HeaderText = "Proveedor"
        Me.cProveedorDatosProveedor.Name = "cProveedorDatosProveedor"
        Me.cProveedorDatosProveedor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cProveedorDatosProveedor.Width = 250
        '
        'cReferenciaDatosProveedor
        '
        Me.cReferenciaDatosProveedor.DataPropertyName = "Referencia"
        Me.cReferenciaDatosProveedor.HeaderText = "Referencia"
        Me.cReferenciaDatosProveedor.MaxInputLength = 50
        Me.cReferenciaDatosProveedor.Name = "cReferenciaDatosProveedor"
        Me.cReferenciaDatosProveedor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cCodigoBarrasDatosProveedores
        '
        Me.cCodigoBarrasDatosProveedores.HeaderText = "Codigo Barras"
        Me.cCodigoBarrasDatosProveedores.Name = "cCodigoBarrasDatosProveedores"
        '
        'cDescripcionDatosProveedor
        '
        Me.cDescripcionDatosProveedor.DataPropertyName = "Descripcion"
        Me.cDescripcionDatosProveedor.HeaderText = "Descripcion"
        Me.cDescripcionDatosProveedor.Name = "cDescripcionDatosProveedor"
        '
        'cColorDatosProveedor
        '
        Me.cColorDatosProveedor.DataPropertyName = "Color"
        Me.cColorDatosProveedor.HeaderText = "Color"
        Me.cColorDatosProveedor.Name = "cColorDatosProveedor"
        '
        'cPrecioCosteDatosProveedor
        '
        Me.cPrecioCosteDatosProveedor.DataPropertyName = "PrecioCoste"
        Me.cPrecioCosteDatosProveedor.HeaderText = "Precio Coste"
        Me.cPrecioCosteDatosProveedor.Name = "cPrecioCosteDatosProveedor"
        '
        'cPrecioMedioDatosProveedor
        '
        Me.cPrecioMedioDatosProveedor.DataPropertyName = "PrecioMedio"
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.LemonChiffon
        Me.cPrecioMedioDatosProveedor.DefaultCellStyle = DataGridViewCellStyle13
        Me.cPrecioMedioDatosProveedor.HeaderText = "Precio Ult. Compras"
        Me.cPrecioMedioDatosProveedor.Name = "cPrecioMedioDatosProveedor"
        Me.cPrecioMedioDatosProveedor.ReadOnly = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.udNFacturasPrecioMedio)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.btnActualizarPrecioMedio)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(3, 17)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(934, 44)
        Me.Panel5.TabIndex = 2
        '
        'udNFacturasPrecioMedio
        '
        Me.udNFacturasPrecioMedio.Location = New System.Drawing.Point(312, 14)
        Me.udNFacturasPrecioMedio.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udNFacturasPrecioMedio.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udNFacturasPrecioMedio.Name = "udNFacturasPrecioMedio"
        Me.udNFacturasPrecioMedio.Size = New System.Drawing.Size(45, 21)
        Me.udNFacturasPrecioMedio.TabIndex = 6
        Me.udNFacturasPrecioMedio.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(363, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(101, 13)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Últimas Facturas"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(189, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(117, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Precio Medio de las"
        '
        'btnActualizarPrecioMedio
        '
        Me.btnActualizarPrecioMedio.Image = CType(resources.GetObject("btnActualizarPrecioMedio.Image"), System.Drawing.Image)
        Me.btnActualizarPrecioMedio.Location = New System.Drawing.Point(553, 4)
        Me.btnActualizarPrecioMedio.Name = "btnActualizarPrecioMedio"
        Me.btnActualizarPrecioMedio.Size = New System.Drawing.Size(179, 36)
        Me.btnActualizarPrecioMedio.TabIndex = 3
        Me.btnActualizarPrecioMedio.Text = "Actualizar Precio Medio"
        Me.btnActualizarPrecioMedio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnActualizarPrecioMedio.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtPrecioCoste)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(3, 393)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(934, 44)
        Me.Panel4.TabIndex = 0
        '
        'txtPrecioCoste
        '
        Me.txtPrecioCoste.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecioCoste.Location = New System.Drawing.Point(812, 6)
        Me.txtPrecioCoste.MaxLength = 12
        Me.txtPrecioCoste.Name = "txtPrecioCoste"
        Me.txtPrecioCoste.Size = New System.Drawing.Size(91, 21)
        Me.txtPrecioCoste.TabIndex = 295
        Me.txtPrecioCoste.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(704, 9)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(102, 13)
        Me.Label17.TabIndex = 296
        Me.Label17.Text = "Precio de Coste:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tpFT
        '
        Me.tpFT.Controls.Add(Me.Panel33)
        Me.tpFT.Location = New System.Drawing.Point(4, 22)
        Me.tpFT.Name = "tpFT"
        Me.tpFT.Padding = New System.Windows.Forms.Padding(3)
        Me.tpFT.Size = New System.Drawing.Size(946, 446)
        Me.tpFT.TabIndex = 2
        Me.tpFT.Text = "Ficha Tecnica"
        Me.tpFT.UseVisualStyleBackColor = True
        '
        'Panel33
        '
        Me.Panel33.Controls.Add(Me.Panel35)
        Me.Panel33.Controls.Add(Me.PanelFTUnica)
        Me.Panel33.Controls.Add(Me.Panel34)
        Me.Panel33.Controls.Add(Me.Panel36)
        Me.Panel33.Controls.Add(Me.pModificarPlantilla)
        Me.Panel33.Controls.Add(Me.Panel39)
        Me.Panel33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel33.Location = New System.Drawing.Point(3, 3)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(940, 440)
        Me.Panel33.TabIndex = 3
        '
        'Panel35
        '
        Me.Panel35.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel35.Location = New System.Drawing.Point(907, 68)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(33, 346)
        Me.Panel35.TabIndex = 3
        '
        'PanelFTUnica
        '
        Me.PanelFTUnica.Controls.Add(Me.dgListaColumnas)
        Me.PanelFTUnica.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFTUnica.Location = New System.Drawing.Point(41, 68)
        Me.PanelFTUnica.Name = "PanelFTUnica"
        Me.PanelFTUnica.Size = New System.Drawing.Size(899, 346)
        Me.PanelFTUnica.TabIndex = 222
        '
        'dgListaColumnas
        '
        Me.dgListaColumnas.AllowDrop = True
        Me.dgListaColumnas.AllowUserToAddRows = False
        Me.dgListaColumnas.AllowUserToResizeRows = False
        Me.dgListaColumnas.BackgroundColor = System.Drawing.Color.White
        Me.dgListaColumnas.ColumnHeadersHeight = 21
        Me.dgListaColumnas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgListaColumnas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cCodigo, Me.cTipo, Me.cNombre, Me.cValor, Me.cValorCombo, Me.cCampoImpresion})
        Me.dgListaColumnas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgListaColumnas.Location = New System.Drawing.Point(0, 0)
        Me.dgListaColumnas.Name = "dgListaColumnas"
        Me.dgListaColumnas.RowHeadersWidth = 43
        Me.dgListaColumnas.Size = New System.Drawing.Size(899, 346)
        Me.dgListaColumnas.TabIndex = 221
        '
        'cCodigo
        '
        Me.cCodigo.HeaderText = "Cod."
        Me.cCodigo.Name = "cCodigo"
        Me.cCodigo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCodigo.Visible = False
        '
        'cTipo
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.NullValue = "SI / NO"
        Me.cTipo.DefaultCellStyle = DataGridViewCellStyle16
        Me.cTipo.HeaderText = "Tipo"
        Me.cTipo.Name = "cTipo"
        Me.cTipo.ReadOnly = True
        Me.cTipo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cTipo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cTipo.Visible = False
        Me.cTipo.Width = 120
        '
        'cNombre
        '
        Me.cNombre.HeaderText = "Descripción"
        Me.cNombre.Name = "cNombre"
        Me.cNombre.ReadOnly = True
        Me.cNombre.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNombre.Width = 150
        '
        'cValor
        '
        Me.cValor.HeaderText = "Valor"
        Me.cValor.Name = "cValor"
        Me.cValor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cValor.Width = 400
        '
        'cValorCombo
        '
        Me.cValorCombo.HeaderText = "ValorCombo"
        Me.cValorCombo.Name = "cValorCombo"
        Me.cValorCombo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cValorCombo.Visible = False
        '
        'cCampoImpresion
        '
        Me.cCampoImpresion.HeaderText = "Impresion"
        Me.cCampoImpresion.Items.AddRange(New Object() {"<NINGUNO>", "CAMPO 1", "CAMPO 2", "CAMPO 3", "CAMPO 4", "CAMPO 5", "CAMPO 6", "CAMPO 7", "CAMPO 8", "CAMPO 9", "CAMPO 10", "CAMPO 11", "CAMPO 12", "CAMPO 13", "CAMPO 14", "CAMPO 15", "CAMPO 16", "CAMPO 17", "CAMPO 18", "CAMPO 19", "CAMPO 20", "CAMPO 21", "CAMPO 22", "CAMPO 23", "CAMPO 24", "CAMPO 25", "CAMPO 26", "CAMPO 27", "CAMPO 28", "CAMPO 29", "CAMPO 30", "CAMPO 31", "CAMPO 32", "CAMPO 33", "CAMPO 34", "CAMPO 35", "CAMPO 36", "CAMPO 37", "CAMPO 38", "CAMPO 39", "CAMPO 40", "CAMPO 41", "CAMPO 42", "CAMPO 43", "CAMPO 44", "CAMPO 45", "CAMPO 46", "CAMPO 47", "CAMPO 48", "CAMPO 49", "CAMPO 50", "CAMPO 51", "CAMPO 52", "CAMPO 53", "CAMPO 54", "CAMPO 55", "CAMPO 56", "CAMPO 57", "CAMPO 58", "CAMPO 59", "CAMPO 60", "CAMPO 61", "CAMPO 62", "CAMPO 63", "CAMPO 64", "CAMPO 65", "CAMPO 66", "CAMPO 67", "CAMPO 68", "CAMPO 69", "CAMPO 70", "CAMPO 71", "CAMPO 72", "CAMPO 73", "CAMPO 74", "CAMPO 75", "CAMPO 76", "CAMPO 77", "CAMPO 78", "CAMPO 79", "CAMPO 80", "CAMPO 81", "CAMPO 82", "CAMPO 83", "CAMPO 84", "CAMPO 85", "CAMPO 86", "CAMPO 87", "CAMPO 88", "CAMPO 89", "CAMPO 90", "CAMPO 91", "CAMPO 92", "CAMPO 93", "CAMPO 94", "CAMPO 95", "CAMPO 96", "CAMPO 97", "CAMPO 98", "CAMPO 99", "CAMPO 100"})
        Me.cCampoImpresion.Name = "cCampoImpresion"
        Me.cCampoImpresion.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cCampoImpresion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cCampoImpresion.Width = 120
        '
        'Panel34
        '
        Me.Panel34.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel34.Location = New System.Drawing.Point(0, 68)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(41, 346)
        Me.Panel34.TabIndex = 4
        '
        'Panel36
        '
        Me.Panel36.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel36.Location = New System.Drawing.Point(0, 414)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(940, 26)
        Me.Panel36.TabIndex = 2
        '
        'pModificarPlantilla
        '
        Me.pModificarPlantilla.Controls.Add(Me.GroupBox10)
        Me.pModificarPlantilla.Dock = System.Windows.Forms.DockStyle.Top
        Me.pModificarPlantilla.Location = New System.Drawing.Point(0, 22)
        Me.pModificarPlantilla.Name = "pModificarPlantilla"
        Me.pModificarPlantilla.Size = New System.Drawing.Size(940, 46)
        Me.pModificarPlantilla.TabIndex = 1
        Me.pModificarPlantilla.Visible = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.cbPlantillas)
        Me.GroupBox10.Controls.Add(Me.Label30)
        Me.GroupBox10.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox10.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(940, 41)
        Me.GroupBox10.TabIndex = 5
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Plantilla"
        '
        'cbPlantillas
        '
        Me.cbPlantillas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPlantillas.FormattingEnabled = True
        Me.cbPlantillas.Location = New System.Drawing.Point(115, 14)
        Me.cbPlantillas.Name = "cbPlantillas"
        Me.cbPlantillas.Size = New System.Drawing.Size(244, 21)
        Me.cbPlantillas.TabIndex = 2
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(54, 17)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(56, 13)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "Plantilla:"
        '
        'Panel39
        '
        Me.Panel39.Controls.Add(Me.ckModificarPlantilla)
        Me.Panel39.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel39.Location = New System.Drawing.Point(0, 0)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(940, 22)
        Me.Panel39.TabIndex = 224
        '
        'ckModificarPlantilla
        '
        Me.ckModificarPlantilla.AutoSize = True
        Me.ckModificarPlantilla.Location = New System.Drawing.Point(10, 3)
        Me.ckModificarPlantilla.Name = "ckModificarPlantilla"
        Me.ckModificarPlantilla.Size = New System.Drawing.Size(125, 17)
        Me.ckModificarPlantilla.TabIndex = 0
        Me.ckModificarPlantilla.Text = "Modificar Plantilla"
        Me.ckModificarPlantilla.UseVisualStyleBackColor = True
        '
        'tpSoportes
        '
        Me.tpSoportes.Controls.Add(Me.gbSoportes)
        Me.tpSoportes.Location = New System.Drawing.Point(4, 22)
        Me.tpSoportes.Name = "tpSoportes"
        Me.tpSoportes.Size = New System.Drawing.Size(946, 446)
        Me.tpSoportes.TabIndex = 6
        Me.tpSoportes.Text = "Soportes de la Materia Prima"
        Me.tpSoportes.UseVisualStyleBackColor = True
        '
        'gbSoportes
        '
        Me.gbSoportes.Controls.Add(Me.dgSoportes)
        Me.gbSoportes.Controls.Add(Me.Panel6)
        Me.gbSoportes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbSoportes.Location = New System.Drawing.Point(0, 0)
        Me.gbSoportes.Name = "gbSoportes"
        Me.gbSoportes.Size = New System.Drawing.Size(946, 446)
        Me.gbSoportes.TabIndex = 0
        Me.gbSoportes.TabStop = False
        Me.gbSoportes.Text = "Soportes de la Materia Prima"
        '
        'dgSoportes
        '
        Me.dgSoportes.AllowUserToResizeColumns = False
        Me.dgSoportes.AllowUserToResizeRows = False
        Me.dgSoportes.BackgroundColor = System.Drawing.Color.White
        Me.dgSoportes.ColumnHeadersHeight = 21
        Me.dgSoportes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgSoportes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNSoporte, Me.cNombreSoporte, Me.dgPesoSoporte})
        Me.dgSoportes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgSoportes.Location = New System.Drawing.Point(3, 17)
        Me.dgSoportes.Name = "dgSoportes"
        Me.dgSoportes.RowHeadersWidth = 43
        Me.dgSoportes.Size = New System.Drawing.Size(903, 426)
        Me.dgSoportes.TabIndex = 10
        '
        'cNSoporte
        '
        Me.cNSoporte.DataPropertyName = "NSoporte"
        Me.cNSoporte.HeaderText = "NSoporte"
        Me.cNSoporte.Name = "cNSoporte"
        Me.cNSoporte.ReadOnly = True
        Me.cNSoporte.Visible = False
        '
        'cNombreSoporte
        '
        Me.cNombreSoporte.DataPropertyName = "Nombre"
        Me.cNombreSoporte.HeaderText = "Soporte"
        Me.cNombreSoporte.MaxInputLength = 50
        Me.cNombreSoporte.Name = "cNombreSoporte"
        Me.cNombreSoporte.Width = 150
        '
        'dgPesoSoporte
        '
        Me.dgPesoSoporte.DataPropertyName = "Peso"
        Me.dgPesoSoporte.HeaderText = "Peso (Kg)"
        Me.dgPesoSoporte.MaxInputLength = 10
        Me.dgPesoSoporte.Name = "dgPesoSoporte"
        Me.dgPesoSoporte.Width = 80
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.btnAñadirSoporte)
        Me.Panel6.Controls.Add(Me.btnEliminarSoporte)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel6.Location = New System.Drawing.Point(906, 17)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(37, 426)
        Me.Panel6.TabIndex = 9
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Cod."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 150
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.NullValue = "SI / NO"
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn2.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Color"
        Me.DataGridViewTextBoxColumn3.Frozen = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "Descripción"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "StockActual"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.NullValue = "SI / NO"
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn4.HeaderText = "Valor"
        Me.DataGridViewTextBoxColumn4.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 400
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "StockMin"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn5.HeaderText = "ValorCombo"
        Me.DataGridViewTextBoxColumn5.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Valor"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 400
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.NullValue = "SI / NO"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn7.HeaderText = "ValorCombo"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 120
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Descripción"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Width = 150
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Valor"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Width = 400
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "ValorCombo"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "NSoporte"
        Me.DataGridViewTextBoxColumn11.HeaderText = "NSoporte"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Nombre"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Soporte"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 150
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Peso"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Peso (Kg)"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 80
        '
        'cColorStock
        '
        Me.cColorStock.DataPropertyName = "Color"
        Me.cColorStock.Frozen = True
        Me.cColorStock.HeaderText = "Color"
        Me.cColorStock.Name = "cColorStock"
        Me.cColorStock.ReadOnly = True
        Me.cColorStock.Width = 150
        '
        'cStockActual
        '
        Me.cStockActual.DataPropertyName = "StockActual"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cStockActual.DefaultCellStyle = DataGridViewCellStyle3
        Me.cStockActual.HeaderText = "Stock Actual"
        Me.cStockActual.MaxInputLength = 10
        Me.cStockActual.Name = "cStockActual"
        Me.cStockActual.ReadOnly = True
        '
        'cStockMinimo
        '
        Me.cStockMinimo.DataPropertyName = "StockMin"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cStockMinimo.DefaultCellStyle = DataGridViewCellStyle4
        Me.cStockMinimo.HeaderText = "Stock Min."
        Me.cStockMinimo.MaxInputLength = 10
        Me.cStockMinimo.Name = "cStockMinimo"
        Me.cStockMinimo.ReadOnly = True
        '
        'cCodBarras
        '
        Me.cCodBarras.DataPropertyName = "CodBarras"
        Me.cCodBarras.HeaderText = "Cod. Barras"
        Me.cCodBarras.Name = "cCodBarras"
        Me.cCodBarras.ReadOnly = True
        '
        'cDetalleStock
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.NullValue = "Detalle"
        Me.cDetalleStock.DefaultCellStyle = DataGridViewCellStyle5
        Me.cDetalleStock.HeaderText = "Detalle"
        Me.cDetalleStock.Name = "cDetalleStock"
        '
        'cImprEtiqueta
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.NullValue = "Impr. Etiq."
        Me.cImprEtiqueta.DefaultCellStyle = DataGridViewCellStyle6
        Me.cImprEtiqueta.HeaderText = "Impr. Etiq."
        Me.cImprEtiqueta.Name = "cImprEtiqueta"
        '
        'frmMateriasPrimas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(950, 539)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.barra)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmMateriasPrimas"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Materias Primas"
        Me.barra.ResumeLayout(False)
        Me.barra.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.tpComprasProveedores.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.tpGeneral.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tpColores.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.gbColores.ResumeLayout(False)
        CType(Me.dgColores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel20.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.tpStock.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.dgStockAlmacenes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpDatosProveedores.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgReferenciasProveedores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.udNFacturasPrecioMedio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.tpFT.ResumeLayout(False)
        Me.Panel33.ResumeLayout(False)
        Me.PanelFTUnica.ResumeLayout(False)
        CType(Me.dgListaColumnas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pModificarPlantilla.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.tpSoportes.ResumeLayout(False)
        Me.gbSoportes.ResumeLayout(False)
        CType(Me.dgSoportes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel33 As System.Windows.Forms.Panel
    Friend WithEvents Panel35 As System.Windows.Forms.Panel
    Friend WithEvents PanelFTUnica As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TablaProveedores As System.Windows.Forms.ListView
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents barra As System.Windows.Forms.ToolStrip
    Friend WithEvents btnAnterior As System.Windows.Forms.Button
    Friend WithEvents btnBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminarColor As System.Windows.Forms.Button
    Friend WithEvents btnModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnModificarColor As System.Windows.Forms.Button
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSiguiente As System.Windows.Forms.Button
    Friend WithEvents btnVerAlbaran As System.Windows.Forms.Button
    Friend WithEvents cCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chFechaInicio As System.Windows.Forms.CheckBox
    Private components As System.ComponentModel.IContainer
    Friend WithEvents dgListaColumnas As System.Windows.Forms.DataGridView
    Friend WithEvents dtHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents tpComprasProveedores As System.Windows.Forms.TabPage
    Friend WithEvents tpFT As System.Windows.Forms.TabPage
    Friend WithEvents tpGeneral As System.Windows.Forms.TabPage
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents FechaUltCompra As System.Windows.Forms.ColumnHeader
    Friend WithEvents NAlbProveedor As System.Windows.Forms.ColumnHeader
    Friend WithEvents NAlbaran As System.Windows.Forms.ColumnHeader
    Friend WithEvents PrecioUltCompra As System.Windows.Forms.ColumnHeader
    Friend WithEvents Proveedor As System.Windows.Forms.ColumnHeader
End Class
