Partial Class frmArticulos
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArticulos))
        Me.btnImprimir.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimir.ToolTipText = "Imprimir (F8)"
        Me.btnImportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImportar.Image = CType(resources.GetObject("btnImportar.Image"), System.Drawing.Image)
        Me.btnImportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImportar.Name = "btnImportar"
        Me.btnImportar.Size = New System.Drawing.Size(23, 22)
        Me.btnImportar.ToolTipText = "Importar Articulos"
        Me.btnExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnExportar.Image = CType(resources.GetObject("btnExportar.Image"), System.Drawing.Image)
        Me.btnExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExportar.Name = "btnExportar"
        Me.btnExportar.Size = New System.Drawing.Size(23, 22)
        Me.btnExportar.ToolTipText = "Exportar Articulos"
        Me.btnExportar.Visible = False
        Me.btnImpCBarras.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImpCBarras.Image = CType(resources.GetObject("btnImpCBarras.Image"), System.Drawing.Image)
        Me.btnImpCBarras.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImpCBarras.Name = "btnImpCBarras"
        Me.btnImpCBarras.Size = New System.Drawing.Size(23, 22)
        Me.btnImpCBarras.ToolTipText = "Importar Codigos de Barras"
        Me.btnActualizaPrecioCoste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnActualizaPrecioCoste.Image = CType(resources.GetObject("btnActualizaPrecioCoste.Image"), System.Drawing.Image)
        Me.btnActualizaPrecioCoste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnActualizaPrecioCoste.Name = "btnActualizaPrecioCoste"
        Me.btnActualizaPrecioCoste.Size = New System.Drawing.Size(23, 22)
        Me.btnActualizaPrecioCoste.Text = "Actualizar Precios"
        Me.btnActualizaPrecioCoste.Visible = False
        Me.btnImprimirEtiq.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimirEtiq.Image = CType(resources.GetObject("btnImprimirEtiq.Image"), System.Drawing.Image)
        Me.btnImprimirEtiq.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimirEtiq.Name = "btnImprimirEtiq"
        Me.btnImprimirEtiq.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimirEtiq.Text = "Imprimir Etiq."
        Me.btnImprimirEtiq.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.lbEtiq.Name = "lbEtiq"
        Me.lbEtiq.Size = New System.Drawing.Size(50, 22)
        Me.lbEtiq.Text = "Nº Etiq.:"
        Me.txtNumEtiq.Name = "txtNumEtiq"
        Me.txtNumEtiq.Size = New System.Drawing.Size(40, 25)
        Me.txtNumEtiq.Text = "0"
        Me.txtNumEtiq.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.btnImportarArticulos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImportarArticulos.Image = CType(resources.GetObject("btnImportarArticulos.Image"), System.Drawing.Image)
        Me.btnImportarArticulos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImportarArticulos.Name = "btnImportarArticulos"
        Me.btnImportarArticulos.Size = New System.Drawing.Size(23, 22)
        Me.btnImportarArticulos.Text = "Importacion de Articulos"
        Me.btnExportarWeb.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnExportarWeb.Image = CType(resources.GetObject("btnExportarWeb.Image"), System.Drawing.Image)
        Me.btnExportarWeb.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExportarWeb.Name = "btnExportarWeb"
        Me.btnExportarWeb.Size = New System.Drawing.Size(23, 22)
        Me.btnExportarWeb.Text = "Exportar Articulos Web"
        Me.btnTemporadas.BackColor = System.Drawing.Color.White
        Me.btnTemporadas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTemporadas.Image = CType(resources.GetObject("btnTemporadas.Image"), System.Drawing.Image)
        Me.btnTemporadas.Location = New System.Drawing.Point(724, 3)
        Me.btnTemporadas.Name = "btnTemporadas"
        Me.btnTemporadas.Size = New System.Drawing.Size(27, 21)
        Me.btnTemporadas.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.btnTemporadas, "Crear Temporada")
        Me.btnTemporadas.UseVisualStyleBackColor = False
        Me.btnAñadirMatPrima.BackColor = System.Drawing.Color.White
        Me.btnAñadirMatPrima.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirMatPrima.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirMatPrima.Image = CType(resources.GetObject("btnAñadirMatPrima.Image"), System.Drawing.Image)
        Me.btnAñadirMatPrima.Location = New System.Drawing.Point(4, 36)
        Me.btnAñadirMatPrima.Name = "btnAñadirMatPrima"
        Me.btnAñadirMatPrima.Size = New System.Drawing.Size(27, 27)
        Me.btnAñadirMatPrima.TabIndex = 15
        Me.btnAñadirMatPrima.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnAñadirMatPrima, "Añadir Fila")
        Me.btnAñadirMatPrima.UseVisualStyleBackColor = False
        Me.btnEliminarMatPrima.BackColor = System.Drawing.Color.White
        Me.btnEliminarMatPrima.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarMatPrima.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarMatPrima.Image = CType(resources.GetObject("btnEliminarMatPrima.Image"), System.Drawing.Image)
        Me.btnEliminarMatPrima.Location = New System.Drawing.Point(4, 69)
        Me.btnEliminarMatPrima.Name = "btnEliminarMatPrima"
        Me.btnEliminarMatPrima.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminarMatPrima.TabIndex = 16
        Me.btnEliminarMatPrima.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnEliminarMatPrima, "Eliminar Fila")
        Me.btnEliminarMatPrima.UseVisualStyleBackColor = False
        Me.btnCrearTCodes.BackColor = System.Drawing.Color.White
        Me.btnCrearTCodes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCrearTCodes.Image = CType(resources.GetObject("btnCrearTCodes.Image"), System.Drawing.Image)
        Me.btnCrearTCodes.Location = New System.Drawing.Point(267, 2)
        Me.btnCrearTCodes.Name = "btnCrearTCodes"
        Me.btnCrearTCodes.Size = New System.Drawing.Size(27, 21)
        Me.btnCrearTCodes.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.btnCrearTCodes, "Crear Temporada")
        Me.btnCrearTCodes.UseVisualStyleBackColor = False
        Me.btnAñadirArticulo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAñadirArticulo.BackColor = System.Drawing.Color.White
        Me.btnAñadirArticulo.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirArticulo.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirArticulo.Image = CType(resources.GetObject("btnAñadirArticulo.Image"), System.Drawing.Image)
        Me.btnAñadirArticulo.Location = New System.Drawing.Point(5, 36)
        Me.btnAñadirArticulo.Name = "btnAñadirArticulo"
        Me.btnAñadirArticulo.Size = New System.Drawing.Size(27, 27)
        Me.btnAñadirArticulo.TabIndex = 18
        Me.btnAñadirArticulo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.btnAñadirArticulo, "Añadir Fila")
        Me.btnAñadirArticulo.UseVisualStyleBackColor = False
        Me.btnEliminarArticulo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEliminarArticulo.BackColor = System.Drawing.Color.White
        Me.btnEliminarArticulo.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarArticulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarArticulo.Image = CType(resources.GetObject("btnEliminarArticulo.Image"), System.Drawing.Image)
        Me.btnEliminarArticulo.Location = New System.Drawing.Point(5, 69)
        Me.btnEliminarArticulo.Name = "btnEliminarArticulo"
        Me.btnEliminarArticulo.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminarArticulo.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.btnEliminarArticulo, "Eliminar Fila")
        Me.btnEliminarArticulo.UseVisualStyleBackColor = False
        Me.btnMarcas.BackColor = System.Drawing.Color.White
        Me.btnMarcas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMarcas.Image = CType(resources.GetObject("btnMarcas.Image"), System.Drawing.Image)
        Me.btnMarcas.Location = New System.Drawing.Point(746, 247)
        Me.btnMarcas.Name = "btnMarcas"
        Me.btnMarcas.Size = New System.Drawing.Size(27, 21)
        Me.btnMarcas.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.btnMarcas, "Crear Temporada")
        Me.btnMarcas.UseVisualStyleBackColor = False
        Me.btnCalidades.BackColor = System.Drawing.Color.White
        Me.btnCalidades.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalidades.Image = CType(resources.GetObject("btnCalidades.Image"), System.Drawing.Image)
        Me.btnCalidades.Location = New System.Drawing.Point(724, 3)
        Me.btnCalidades.Name = "btnCalidades"
        Me.btnCalidades.Size = New System.Drawing.Size(27, 21)
        Me.btnCalidades.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.btnCalidades, "Crear Temporada")
        Me.btnCalidades.UseVisualStyleBackColor = False
        Me.btnUbicacionesStock.BackColor = System.Drawing.Color.White
        Me.btnUbicacionesStock.Enabled = False
        Me.btnUbicacionesStock.Image = CType(resources.GetObject("btnUbicacionesStock.Image"), System.Drawing.Image)
        Me.btnUbicacionesStock.Location = New System.Drawing.Point(0, 7)
        Me.btnUbicacionesStock.Name = "btnUbicacionesStock"
        Me.btnUbicacionesStock.Size = New System.Drawing.Size(321, 50)
        Me.btnUbicacionesStock.TabIndex = 4
        Me.btnUbicacionesStock.Text = "Ver Ubicaciones de los Almacenes Seleccionados"
        Me.btnUbicacionesStock.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnUbicacionesStock, "Añadir entrada stock")
        Me.btnUbicacionesStock.UseVisualStyleBackColor = False
        Me.btnUbicacionesStock.Visible = False
        Me.btnCategorias.BackColor = System.Drawing.Color.White
        Me.btnCategorias.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCategorias.Image = CType(resources.GetObject("btnCategorias.Image"), System.Drawing.Image)
        Me.btnCategorias.Location = New System.Drawing.Point(724, 3)
        Me.btnCategorias.Name = "btnCategorias"
        Me.btnCategorias.Size = New System.Drawing.Size(27, 21)
        Me.btnCategorias.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.btnCategorias, "Crear Temporada")
        Me.btnCategorias.UseVisualStyleBackColor = False
        Me.btnAñadirTallas.BackColor = System.Drawing.Color.White
        Me.btnAñadirTallas.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirTallas.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirTallas.Image = CType(resources.GetObject("btnAñadirTallas.Image"), System.Drawing.Image)
        Me.btnAñadirTallas.Location = New System.Drawing.Point(7, 3)
        Me.btnAñadirTallas.Name = "btnAñadirTallas"
        Me.btnAñadirTallas.Size = New System.Drawing.Size(27, 27)
        Me.btnAñadirTallas.TabIndex = 163
        Me.btnAñadirTallas.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnAñadirTallas, "Añadir Tallas")
        Me.btnAñadirTallas.UseVisualStyleBackColor = False
        Me.btnEliminarTallas.BackColor = System.Drawing.Color.White
        Me.btnEliminarTallas.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarTallas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarTallas.Image = CType(resources.GetObject("btnEliminarTallas.Image"), System.Drawing.Image)
        Me.btnEliminarTallas.Location = New System.Drawing.Point(7, 36)
        Me.btnEliminarTallas.Name = "btnEliminarTallas"
        Me.btnEliminarTallas.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminarTallas.TabIndex = 164
        Me.btnEliminarTallas.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnEliminarTallas, "Eliminar Tallas")
        Me.btnEliminarTallas.UseVisualStyleBackColor = False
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
        Me.btnBuscarArticuloComposicion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBuscarArticuloComposicion.BackColor = System.Drawing.Color.White
        Me.btnBuscarArticuloComposicion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarArticuloComposicion.Image = CType(resources.GetObject("btnBuscarArticuloComposicion.Image"), System.Drawing.Image)
        Me.btnBuscarArticuloComposicion.Location = New System.Drawing.Point(5, 3)
        Me.btnBuscarArticuloComposicion.Name = "btnBuscarArticuloComposicion"
        Me.btnBuscarArticuloComposicion.Size = New System.Drawing.Size(27, 27)
        Me.btnBuscarArticuloComposicion.TabIndex = 163
        Me.ToolTip1.SetToolTip(Me.btnBuscarArticuloComposicion, "Buscar Artículo")
        Me.btnBuscarArticuloComposicion.UseVisualStyleBackColor = False
        Me.btnBuscarMatPrima.BackColor = System.Drawing.Color.White
        Me.btnBuscarMatPrima.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarMatPrima.Image = CType(resources.GetObject("btnBuscarMatPrima.Image"), System.Drawing.Image)
        Me.btnBuscarMatPrima.Location = New System.Drawing.Point(4, 3)
        Me.btnBuscarMatPrima.Name = "btnBuscarMatPrima"
        Me.btnBuscarMatPrima.Size = New System.Drawing.Size(27, 27)
        Me.btnBuscarMatPrima.TabIndex = 162
        Me.ToolTip1.SetToolTip(Me.btnBuscarMatPrima, "Buscar Materia Prima")
        Me.btnBuscarMatPrima.UseVisualStyleBackColor = False
        Me.btnAnyadir.BackColor = System.Drawing.Color.White
        Me.btnAnyadir.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnyadir.ForeColor = System.Drawing.Color.Green
        Me.btnAnyadir.Image = CType(resources.GetObject("btnAnyadir.Image"), System.Drawing.Image)
        Me.btnAnyadir.Location = New System.Drawing.Point(6, 6)
        Me.btnAnyadir.Name = "btnAnyadir"
        Me.btnAnyadir.Size = New System.Drawing.Size(27, 27)
        Me.btnAnyadir.TabIndex = 165
        Me.btnAnyadir.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnAnyadir, "Añadir Imagen")
        Me.btnAnyadir.UseVisualStyleBackColor = False
        Me.btnEliminarImagen.BackColor = System.Drawing.Color.White
        Me.btnEliminarImagen.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarImagen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarImagen.Image = CType(resources.GetObject("btnEliminarImagen.Image"), System.Drawing.Image)
        Me.btnEliminarImagen.Location = New System.Drawing.Point(6, 39)
        Me.btnEliminarImagen.Name = "btnEliminarImagen"
        Me.btnEliminarImagen.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminarImagen.TabIndex = 166
        Me.btnEliminarImagen.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnEliminarImagen, "Eliminar Imagen")
        Me.btnEliminarImagen.UseVisualStyleBackColor = False
        Me.btnModificarImagen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarImagen.Image = CType(resources.GetObject("btnModificarImagen.Image"), System.Drawing.Image)
        Me.btnModificarImagen.Location = New System.Drawing.Point(6, 72)
        Me.btnModificarImagen.Name = "btnModificarImagen"
        Me.btnModificarImagen.Size = New System.Drawing.Size(27, 27)
        Me.btnModificarImagen.TabIndex = 167
        Me.ToolTip1.SetToolTip(Me.btnModificarImagen, "Modificar Imagen")
        Me.btnImportarVarias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImportarVarias.Image = CType(resources.GetObject("btnImportarVarias.Image"), System.Drawing.Image)
        Me.btnImportarVarias.Location = New System.Drawing.Point(6, 105)
        Me.btnImportarVarias.Name = "btnImportarVarias"
        Me.btnImportarVarias.Size = New System.Drawing.Size(27, 27)
        Me.btnImportarVarias.TabIndex = 168
        Me.ToolTip1.SetToolTip(Me.btnImportarVarias, "Importar Varias Imagenes")
        Me.btnBuscarDocumento.Image = CType(resources.GetObject("btnBuscarDocumento.Image"), System.Drawing.Image)
        Me.btnBuscarDocumento.Location = New System.Drawing.Point(733, 50)
        Me.btnBuscarDocumento.Name = "btnBuscarDocumento"
        Me.btnBuscarDocumento.Size = New System.Drawing.Size(28, 27)
        Me.btnBuscarDocumento.TabIndex = 201
        Me.ToolTip1.SetToolTip(Me.btnBuscarDocumento, "Buscar Archivo")
        Me.btnBuscarDocumento.UseVisualStyleBackColor = True
        Me.btnAñadirDocumento.BackColor = System.Drawing.Color.White
        Me.btnAñadirDocumento.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirDocumento.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirDocumento.Image = CType(resources.GetObject("btnAñadirDocumento.Image"), System.Drawing.Image)
        Me.btnAñadirDocumento.Location = New System.Drawing.Point(767, 50)
        Me.btnAñadirDocumento.Name = "btnAñadirDocumento"
        Me.btnAñadirDocumento.Size = New System.Drawing.Size(27, 27)
        Me.btnAñadirDocumento.TabIndex = 206
        Me.btnAñadirDocumento.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnAñadirDocumento, "Añadir Archivo")
        Me.btnAñadirDocumento.UseVisualStyleBackColor = False
        Me.btnEliminarDocumento.BackColor = System.Drawing.Color.White
        Me.btnEliminarDocumento.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarDocumento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarDocumento.Image = CType(resources.GetObject("btnEliminarDocumento.Image"), System.Drawing.Image)
        Me.btnEliminarDocumento.Location = New System.Drawing.Point(800, 50)
        Me.btnEliminarDocumento.Name = "btnEliminarDocumento"
        Me.btnEliminarDocumento.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminarDocumento.TabIndex = 207
        Me.btnEliminarDocumento.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnEliminarDocumento, "Eliminar Archivo")
        Me.btnEliminarDocumento.UseVisualStyleBackColor = False
        Me.btnVerDocumento.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVerDocumento.BackColor = System.Drawing.Color.White
        Me.btnVerDocumento.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerDocumento.Image = CType(resources.GetObject("btnVerDocumento.Image"), System.Drawing.Image)
        Me.btnVerDocumento.Location = New System.Drawing.Point(4, 6)
        Me.btnVerDocumento.Name = "btnVerDocumento"
        Me.btnVerDocumento.Size = New System.Drawing.Size(27, 27)
        Me.btnVerDocumento.TabIndex = 208
        Me.ToolTip1.SetToolTip(Me.btnVerDocumento, "Ver Documento Seleccionado")
        Me.btnVerDocumento.UseVisualStyleBackColor = False
        Me.btnEliminarEtiqueta.BackColor = System.Drawing.Color.White
        Me.btnEliminarEtiqueta.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarEtiqueta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarEtiqueta.Image = CType(resources.GetObject("btnEliminarEtiqueta.Image"), System.Drawing.Image)
        Me.btnEliminarEtiqueta.Location = New System.Drawing.Point(6, 21)
        Me.btnEliminarEtiqueta.Name = "btnEliminarEtiqueta"
        Me.btnEliminarEtiqueta.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminarEtiqueta.TabIndex = 167
        Me.btnEliminarEtiqueta.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnEliminarEtiqueta, "Eliminar Etiqueta")
        Me.btnEliminarEtiqueta.UseVisualStyleBackColor = False
        Me.Button4.BackColor = System.Drawing.Color.White
        Me.Button4.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Green
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(7, 3)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(27, 27)
        Me.Button4.TabIndex = 163
        Me.Button4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button4, "Añadir Relacionado")
        Me.Button4.UseVisualStyleBackColor = False
        Me.Button6.BackColor = System.Drawing.Color.White
        Me.Button6.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(7, 36)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(27, 27)
        Me.Button6.TabIndex = 164
        Me.Button6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button6, "Eliminar Relacionado")
        Me.Button6.UseVisualStyleBackColor = False
        Me.btnBuscarCliente.BackColor = System.Drawing.Color.White
        Me.btnBuscarCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCliente.Image = CType(resources.GetObject("btnBuscarCliente.Image"), System.Drawing.Image)
        Me.btnBuscarCliente.Location = New System.Drawing.Point(639, 73)
        Me.btnBuscarCliente.Name = "btnBuscarCliente"
        Me.btnBuscarCliente.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarCliente.TabIndex = 207
        Me.ToolTip1.SetToolTip(Me.btnBuscarCliente, "Buscar Cliente")
        Me.btnBuscarCliente.UseVisualStyleBackColor = False
        Me.btnBuscarCliente.Visible = False
        Me.btnBuscarProveedor.BackColor = System.Drawing.Color.White
        Me.btnBuscarProveedor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarProveedor.Image = CType(resources.GetObject("btnBuscarProveedor.Image"), System.Drawing.Image)
        Me.btnBuscarProveedor.Location = New System.Drawing.Point(623, 77)
        Me.btnBuscarProveedor.Name = "btnBuscarProveedor"
        Me.btnBuscarProveedor.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarProveedor.TabIndex = 206
        Me.ToolTip1.SetToolTip(Me.btnBuscarProveedor, "Buscar Cliente")
        Me.btnBuscarProveedor.UseVisualStyleBackColor = False
        Me.btnBuscarProveedor.Visible = False
        Me.btnRelacionarArticulosWebEntreSi.BackColor = System.Drawing.Color.White
        Me.btnRelacionarArticulosWebEntreSi.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRelacionarArticulosWebEntreSi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRelacionarArticulosWebEntreSi.Image = CType(resources.GetObject("btnRelacionarArticulosWebEntreSi.Image"), System.Drawing.Image)
        Me.btnRelacionarArticulosWebEntreSi.Location = New System.Drawing.Point(7, 69)
        Me.btnRelacionarArticulosWebEntreSi.Name = "btnRelacionarArticulosWebEntreSi"
        Me.btnRelacionarArticulosWebEntreSi.Size = New System.Drawing.Size(27, 27)
        Me.btnRelacionarArticulosWebEntreSi.TabIndex = 165
        Me.btnRelacionarArticulosWebEntreSi.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnRelacionarArticulosWebEntreSi, "Relacionar Artículos Entre Si")
        Me.btnRelacionarArticulosWebEntreSi.UseVisualStyleBackColor = False
        Me.lbNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbNombre.BackColor = System.Drawing.SystemColors.Info
        Me.lbNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNombre.Location = New System.Drawing.Point(148, 9)
        Me.lbNombre.Name = "lbNombre"
        Me.lbNombre.Size = New System.Drawing.Size(776, 29)
        Me.lbNombre.TabIndex = 8
        Me.lbNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(67, 15)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Código :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbNArticulo.BackColor = System.Drawing.SystemColors.Info
        Me.lbNArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNArticulo.Location = New System.Drawing.Point(79, 9)
        Me.lbNArticulo.Name = "lbNArticulo"
        Me.lbNArticulo.Size = New System.Drawing.Size(63, 29)
        Me.lbNArticulo.TabIndex = 7
        Me.lbNArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSiguiente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSiguiente.Enabled = False
        Me.btnSiguiente.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSiguiente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSiguiente.Image = CType(resources.GetObject("btnSiguiente.Image"), System.Drawing.Image)
        Me.btnSiguiente.Location = New System.Drawing.Point(963, 9)
        Me.btnSiguiente.Name = "btnSiguiente"
        Me.btnSiguiente.Size = New System.Drawing.Size(30, 29)
        Me.btnSiguiente.TabIndex = 161
        Me.btnAnterior.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnterior.Enabled = False
        Me.btnAnterior.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnterior.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnAnterior.Image = CType(resources.GetObject("btnAnterior.Image"), System.Drawing.Image)
        Me.btnAnterior.Location = New System.Drawing.Point(930, 9)
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.Size = New System.Drawing.Size(30, 29)
        Me.btnAnterior.TabIndex = 160
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.tpTallasColores)
        Me.TabControl1.Controls.Add(Me.tpStock)
        Me.TabControl1.Controls.Add(Me.tpPrecios)
        Me.TabControl1.Controls.Add(Me.tpTasas)
        Me.TabControl1.Controls.Add(Me.tpComposicion)
        Me.TabControl1.Controls.Add(Me.tpMateriasPrimas)
        Me.TabControl1.Controls.Add(Me.tpMedidas)
        Me.TabControl1.Controls.Add(Me.tpEtiquetado)
        Me.TabControl1.Controls.Add(Me.tpImagenes)
        Me.TabControl1.Controls.Add(Me.tpDocumentos)
        Me.TabControl1.Controls.Add(Me.tpFT)
        Me.TabControl1.Controls.Add(Me.tpProduccion)
        Me.TabControl1.Controls.Add(Me.tpCalidad)
        Me.TabControl1.Controls.Add(Me.tpEntradas)
        Me.TabControl1.Controls.Add(Me.tpSalidas)
        Me.TabControl1.Controls.Add(Me.tpRelacionados)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 72)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1000, 538)
        Me.TabControl1.TabIndex = 2
        Me.TabPage1.Controls.Add(Me.gbDatosGenerales)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(992, 512)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.gbDatosGenerales.Controls.Add(Me.pTCode)
        Me.gbDatosGenerales.Controls.Add(Me.pTemporada)
        Me.gbDatosGenerales.Controls.Add(Me.pCalidad)
        Me.gbDatosGenerales.Controls.Add(Me.pCategoria)
        Me.gbDatosGenerales.Controls.Add(Me.ckControlLotes)
        Me.gbDatosGenerales.Controls.Add(Me.PanelIntrastat)
        Me.gbDatosGenerales.Controls.Add(Me.btnSubFamilias)
        Me.gbDatosGenerales.Controls.Add(Me.lbRefSubFamilia)
        Me.gbDatosGenerales.Controls.Add(Me.btnBuscarSubFamila)
        Me.gbDatosGenerales.Controls.Add(Me.lbSubFamilia)
        Me.gbDatosGenerales.Controls.Add(Me.Label32)
        Me.gbDatosGenerales.Controls.Add(Me.ckAsignarCodigosEANAuto)
        Me.gbDatosGenerales.Controls.Add(Me.PanelFechaBaja)
        Me.gbDatosGenerales.Controls.Add(Me.ckAExtinguir)
        Me.gbDatosGenerales.Controls.Add(Me.ckDescatalogado)
        Me.gbDatosGenerales.Controls.Add(Me.lbRefMarca)
        Me.gbDatosGenerales.Controls.Add(Me.lbMarca)
        Me.gbDatosGenerales.Controls.Add(Me.btnBuscarMarca)
        Me.gbDatosGenerales.Controls.Add(Me.GroupBox4)
        Me.gbDatosGenerales.Controls.Add(Me.btnFamilias)
        Me.gbDatosGenerales.Controls.Add(Me.lbRefFamilia)
        Me.gbDatosGenerales.Controls.Add(Me.btnBuscarFamila)
        Me.gbDatosGenerales.Controls.Add(Me.lbFamilia)
        Me.gbDatosGenerales.Controls.Add(Me.Label15)
        Me.gbDatosGenerales.Controls.Add(Me.txtReferencia2)
        Me.gbDatosGenerales.Controls.Add(Me.Label12)
        Me.gbDatosGenerales.Controls.Add(Me.btnMarcas)
        Me.gbDatosGenerales.Controls.Add(Me.Label9)
        Me.gbDatosGenerales.Controls.Add(Me.txtNombreIng)
        Me.gbDatosGenerales.Controls.Add(Me.Label3)
        Me.gbDatosGenerales.Controls.Add(Me.txtNombre)
        Me.gbDatosGenerales.Controls.Add(Me.txtObservaciones)
        Me.gbDatosGenerales.Controls.Add(Me.Label34)
        Me.gbDatosGenerales.Controls.Add(Me.Label2)
        Me.gbDatosGenerales.Controls.Add(Me.txtReferencia)
        Me.gbDatosGenerales.Controls.Add(Me.Label1)
        Me.gbDatosGenerales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbDatosGenerales.Location = New System.Drawing.Point(3, 51)
        Me.gbDatosGenerales.Name = "gbDatosGenerales"
        Me.gbDatosGenerales.Size = New System.Drawing.Size(986, 458)
        Me.gbDatosGenerales.TabIndex = 1
        Me.gbDatosGenerales.TabStop = False
        Me.gbDatosGenerales.Text = "Datos Generales del Artículo"
        Me.pTCode.Controls.Add(Me.cbTCodes)
        Me.pTCode.Controls.Add(Me.Label10)
        Me.pTCode.Controls.Add(Me.btnCrearTCodes)
        Me.pTCode.Location = New System.Drawing.Point(41, 324)
        Me.pTCode.Name = "pTCode"
        Me.pTCode.Size = New System.Drawing.Size(374, 25)
        Me.pTCode.TabIndex = 272
        Me.cbTCodes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTCodes.FormattingEnabled = True
        Me.cbTCodes.Location = New System.Drawing.Point(84, 2)
        Me.cbTCodes.Name = "cbTCodes"
        Me.cbTCodes.Size = New System.Drawing.Size(177, 21)
        Me.cbTCodes.TabIndex = 7
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(18, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 15)
        Me.Label10.TabIndex = 218
        Me.Label10.Text = "T-Code :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.pTemporada.Controls.Add(Me.Label5)
        Me.pTemporada.Controls.Add(Me.btnTemporadas)
        Me.pTemporada.Controls.Add(Me.btnBuscarTemporada)
        Me.pTemporada.Controls.Add(Me.lbTemporada)
        Me.pTemporada.Controls.Add(Me.lbRefTemporada)
        Me.pTemporada.Location = New System.Drawing.Point(22, 294)
        Me.pTemporada.Name = "pTemporada"
        Me.pTemporada.Size = New System.Drawing.Size(829, 27)
        Me.pTemporada.TabIndex = 271
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 13)
        Me.Label5.TabIndex = 200
        Me.Label5.Text = "Temporada :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBuscarTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarTemporada.Image = CType(resources.GetObject("btnBuscarTemporada.Image"), System.Drawing.Image)
        Me.btnBuscarTemporada.Location = New System.Drawing.Point(694, 3)
        Me.btnBuscarTemporada.Name = "btnBuscarTemporada"
        Me.btnBuscarTemporada.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarTemporada.TabIndex = 16
        Me.btnBuscarTemporada.TabStop = False
        Me.lbTemporada.BackColor = System.Drawing.SystemColors.Info
        Me.lbTemporada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTemporada.Location = New System.Drawing.Point(211, 3)
        Me.lbTemporada.Name = "lbTemporada"
        Me.lbTemporada.Size = New System.Drawing.Size(476, 21)
        Me.lbTemporada.TabIndex = 257
        Me.lbTemporada.Text = "<NINGUNA>"
        Me.lbTemporada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbRefTemporada.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefTemporada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefTemporada.Location = New System.Drawing.Point(103, 3)
        Me.lbRefTemporada.Name = "lbRefTemporada"
        Me.lbRefTemporada.Size = New System.Drawing.Size(102, 21)
        Me.lbRefTemporada.TabIndex = 258
        Me.lbRefTemporada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.pCalidad.Controls.Add(Me.Label11)
        Me.pCalidad.Controls.Add(Me.btnCalidades)
        Me.pCalidad.Controls.Add(Me.btnBuscarCalidad)
        Me.pCalidad.Controls.Add(Me.lbCalidad)
        Me.pCalidad.Controls.Add(Me.lbRefCalidad)
        Me.pCalidad.Location = New System.Drawing.Point(22, 267)
        Me.pCalidad.Name = "pCalidad"
        Me.pCalidad.Size = New System.Drawing.Size(829, 27)
        Me.pCalidad.TabIndex = 270
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(38, 6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 13)
        Me.Label11.TabIndex = 231
        Me.Label11.Text = "Calidad :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBuscarCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCalidad.Image = CType(resources.GetObject("btnBuscarCalidad.Image"), System.Drawing.Image)
        Me.btnBuscarCalidad.Location = New System.Drawing.Point(694, 3)
        Me.btnBuscarCalidad.Name = "btnBuscarCalidad"
        Me.btnBuscarCalidad.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarCalidad.TabIndex = 14
        Me.btnBuscarCalidad.TabStop = False
        Me.lbCalidad.BackColor = System.Drawing.SystemColors.Info
        Me.lbCalidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCalidad.Location = New System.Drawing.Point(211, 3)
        Me.lbCalidad.Name = "lbCalidad"
        Me.lbCalidad.Size = New System.Drawing.Size(476, 21)
        Me.lbCalidad.TabIndex = 255
        Me.lbCalidad.Text = "<NINGUNA>"
        Me.lbCalidad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbRefCalidad.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefCalidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefCalidad.Location = New System.Drawing.Point(103, 3)
        Me.lbRefCalidad.Name = "lbRefCalidad"
        Me.lbRefCalidad.Size = New System.Drawing.Size(102, 21)
        Me.lbRefCalidad.TabIndex = 256
        Me.lbRefCalidad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.pCategoria.Controls.Add(Me.Label35)
        Me.pCategoria.Controls.Add(Me.btnCategorias)
        Me.pCategoria.Controls.Add(Me.btnBuscarCategoria)
        Me.pCategoria.Controls.Add(Me.lbCategoria)
        Me.pCategoria.Controls.Add(Me.lbRefCategoria)
        Me.pCategoria.Location = New System.Drawing.Point(22, 218)
        Me.pCategoria.Name = "pCategoria"
        Me.pCategoria.Size = New System.Drawing.Size(829, 27)
        Me.pCategoria.TabIndex = 269
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(25, 7)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(72, 13)
        Me.Label35.TabIndex = 259
        Me.Label35.Text = "Categoría :"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBuscarCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCategoria.Image = CType(resources.GetObject("btnBuscarCategoria.Image"), System.Drawing.Image)
        Me.btnBuscarCategoria.Location = New System.Drawing.Point(694, 3)
        Me.btnBuscarCategoria.Name = "btnBuscarCategoria"
        Me.btnBuscarCategoria.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarCategoria.TabIndex = 8
        Me.btnBuscarCategoria.TabStop = False
        Me.lbCategoria.BackColor = System.Drawing.SystemColors.Info
        Me.lbCategoria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCategoria.Location = New System.Drawing.Point(211, 3)
        Me.lbCategoria.Name = "lbCategoria"
        Me.lbCategoria.Size = New System.Drawing.Size(476, 21)
        Me.lbCategoria.TabIndex = 262
        Me.lbCategoria.Text = "<NINGUNA>"
        Me.lbCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbRefCategoria.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefCategoria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefCategoria.Location = New System.Drawing.Point(103, 3)
        Me.lbRefCategoria.Name = "lbRefCategoria"
        Me.lbRefCategoria.Size = New System.Drawing.Size(102, 21)
        Me.lbRefCategoria.TabIndex = 263
        Me.lbRefCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ckControlLotes.AutoSize = True
        Me.ckControlLotes.Location = New System.Drawing.Point(125, 377)
        Me.ckControlLotes.Name = "ckControlLotes"
        Me.ckControlLotes.Size = New System.Drawing.Size(170, 17)
        Me.ckControlLotes.TabIndex = 9
        Me.ckControlLotes.Text = "Realizar Control de Lotes"
        Me.ckControlLotes.UseVisualStyleBackColor = True
        Me.PanelIntrastat.Controls.Add(Me.ckIncluirEnIntrasat)
        Me.PanelIntrastat.Controls.Add(Me.txtCodigoIntrastat)
        Me.PanelIntrastat.Controls.Add(Me.Label31)
        Me.PanelIntrastat.Location = New System.Drawing.Point(125, 350)
        Me.PanelIntrastat.Name = "PanelIntrastat"
        Me.PanelIntrastat.Size = New System.Drawing.Size(365, 28)
        Me.PanelIntrastat.TabIndex = 8
        Me.PanelIntrastat.Visible = False
        Me.ckIncluirEnIntrasat.AutoSize = True
        Me.ckIncluirEnIntrasat.Checked = True
        Me.ckIncluirEnIntrasat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckIncluirEnIntrasat.Location = New System.Drawing.Point(0, 4)
        Me.ckIncluirEnIntrasat.Name = "ckIncluirEnIntrasat"
        Me.ckIncluirEnIntrasat.Size = New System.Drawing.Size(129, 17)
        Me.ckIncluirEnIntrasat.TabIndex = 0
        Me.ckIncluirEnIntrasat.Text = "Incluir en Intrasat"
        Me.ckIncluirEnIntrasat.UseVisualStyleBackColor = True
        Me.txtCodigoIntrastat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoIntrastat.Location = New System.Drawing.Point(265, 2)
        Me.txtCodigoIntrastat.MaxLength = 12
        Me.txtCodigoIntrastat.Name = "txtCodigoIntrastat"
        Me.txtCodigoIntrastat.Size = New System.Drawing.Size(90, 21)
        Me.txtCodigoIntrastat.TabIndex = 1
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(154, 5)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(105, 13)
        Me.Label31.TabIndex = 270
        Me.Label31.Text = "Código Intrastat:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSubFamilias.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubFamilias.Image = CType(resources.GetObject("btnSubFamilias.Image"), System.Drawing.Image)
        Me.btnSubFamilias.Location = New System.Drawing.Point(746, 195)
        Me.btnSubFamilias.Name = "btnSubFamilias"
        Me.btnSubFamilias.Size = New System.Drawing.Size(27, 21)
        Me.btnSubFamilias.TabIndex = 265
        Me.btnSubFamilias.TabStop = False
        Me.lbRefSubFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefSubFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefSubFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefSubFamilia.Location = New System.Drawing.Point(125, 195)
        Me.lbRefSubFamilia.Name = "lbRefSubFamilia"
        Me.lbRefSubFamilia.Size = New System.Drawing.Size(102, 21)
        Me.lbRefSubFamilia.TabIndex = 268
        Me.lbRefSubFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnBuscarSubFamila.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarSubFamila.Image = CType(resources.GetObject("btnBuscarSubFamila.Image"), System.Drawing.Image)
        Me.btnBuscarSubFamila.Location = New System.Drawing.Point(716, 195)
        Me.btnBuscarSubFamila.Name = "btnBuscarSubFamila"
        Me.btnBuscarSubFamila.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarSubFamila.TabIndex = 264
        Me.btnBuscarSubFamila.TabStop = False
        Me.lbSubFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbSubFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbSubFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSubFamilia.Location = New System.Drawing.Point(233, 195)
        Me.lbSubFamilia.Name = "lbSubFamilia"
        Me.lbSubFamilia.Size = New System.Drawing.Size(476, 21)
        Me.lbSubFamilia.TabIndex = 267
        Me.lbSubFamilia.Text = "<NINGUNA>"
        Me.lbSubFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(43, 199)
    End Sub
End Class
