Partial Class frmGestionArticulos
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGestionArticulos))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.tvAgrupacion = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbAgrupar = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PanelFiltro = New System.Windows.Forms.Panel()
        Me.cbFiltro = New System.Windows.Forms.ComboBox()
        Me.PanelTexto = New System.Windows.Forms.Panel()
        Me.txtTexto = New System.Windows.Forms.TextBox()
        Me.PanelFechas = New System.Windows.Forms.Panel()
        Me.dtHasta = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ckFiltrar = New System.Windows.Forms.CheckBox()
        Me.lbSeleccionActual = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.dgArticulos = New System.Windows.Forms.DataGridView()
        Me.cNArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImagen = New System.Windows.Forms.DataGridViewImageColumn()
        Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaCreacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaModificacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaBaja = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cAExtinguir = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cIntrastat = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cLotes = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cTipoIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPlantillaFichaTecnica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPlantillaProduccion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cExportarAWeb = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cEnRebajas = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cmsAsignaciones = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.miCambiarReferencia = New System.Windows.Forms.ToolStripMenuItem()
        Me.miCambiarNombre = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.miEliminarArticulo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDardeBaja = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDardeAlta = New System.Windows.Forms.ToolStripMenuItem()
        Me.miExtincion = New System.Windows.Forms.ToolStripMenuItem()
        Me.miMarcarAExtinguir = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDesmarcarAExtinguir = New System.Windows.Forms.ToolStripMenuItem()
        Me.miIntrastat = New System.Windows.Forms.ToolStripMenuItem()
        Me.miIncluirIntrastat = New System.Windows.Forms.ToolStripMenuItem()
        Me.miNoIncluirIntrastat = New System.Windows.Forms.ToolStripMenuItem()
        Me.miControlLotes = New System.Windows.Forms.ToolStripMenuItem()
        Me.miActivarControlLotes = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDesactivarControlLotes = New System.Windows.Forms.ToolStripMenuItem()
        Me.miWeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.miExportarWeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.miNoExportarWeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.miRebajas = New System.Windows.Forms.ToolStripMenuItem()
        Me.miActivarRebajas = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDesactivarRebajas = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.miAsignarFamilia = New System.Windows.Forms.ToolStripMenuItem()
        Me.miAsignarSubfamilia = New System.Windows.Forms.ToolStripMenuItem()
        Me.miAsignarMarca = New System.Windows.Forms.ToolStripMenuItem()
        Me.miAsignarTemporada = New System.Windows.Forms.ToolStripMenuItem()
        Me.miAsignarCategoria = New System.Windows.Forms.ToolStripMenuItem()
        Me.miAsignarCalidad = New System.Windows.Forms.ToolStripMenuItem()
        Me.miAsignarFamiliasWeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.miAsignarTipoIva = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.miAsignarFichaTecnica = New System.Windows.Forms.ToolStripMenuItem()
        Me.miAsignarValoresFichaTecnica = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.miAsignarPlantillaProduccion = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.miRelacionarArticulosWeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.miGenerarMetatags = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ckMostrarImagenes = New System.Windows.Forms.CheckBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pbProgreso = New System.Windows.Forms.ProgressBar()
        Me.btnActualizar = New System.Windows.Forms.Button()
        Me.btnSeleccionarTodo = New System.Windows.Forms.Button()
        Me.ckVerArticulosSubfamilias = New System.Windows.Forms.CheckBox()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.PanelFiltro.SuspendLayout()
        Me.PanelTexto.SuspendLayout()
        Me.PanelFechas.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsAsignaciones.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 36)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1007, 581)
        Me.SplitContainer1.SplitterDistance = 335
        Me.SplitContainer1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tvAgrupacion)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(335, 581)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Vista Agrupada de Artículos"
        '
        'tvAgrupacion
        '
        Me.tvAgrupacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvAgrupacion.ImageIndex = 0
        Me.tvAgrupacion.ImageList = Me.ImageList1
        Me.tvAgrupacion.Location = New System.Drawing.Point(3, 45)
        Me.tvAgrupacion.Name = "tvAgrupacion"
        Me.tvAgrupacion.SelectedImageIndex = 0
        Me.tvAgrupacion.Size = New System.Drawing.Size(329, 533)
        Me.tvAgrupacion.TabIndex = 1
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "folder.png")
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cbAgrupar)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(329, 29)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Vista Por:"
        '
        'cbAgrupar
        '
        Me.cbAgrupar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAgrupar.FormattingEnabled = True
        Me.cbAgrupar.Items.AddRange(New Object() {"Familia - Subfamilia", "Marca", "Temporada", "Categoria", "Calidad"})
        Me.cbAgrupar.Location = New System.Drawing.Point(67, 3)
        Me.cbAgrupar.Name = "cbAgrupar"
        Me.cbAgrupar.Size = New System.Drawing.Size(204, 21)
        Me.cbAgrupar.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox3, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 102.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(668, 581)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PanelFiltro)
        Me.GroupBox2.Controls.Add(Me.ckFiltrar)
        Me.GroupBox2.Controls.Add(Me.lbSeleccionActual)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(662, 96)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Selección Actual"
        '
        'PanelFiltro
        '
        Me.PanelFiltro.Controls.Add(Me.cbFiltro)
        Me.PanelFiltro.Controls.Add(Me.PanelTexto)
        Me.PanelFiltro.Controls.Add(Me.PanelFechas)
        Me.PanelFiltro.Location = New System.Drawing.Point(75, 64)
        Me.PanelFiltro.Name = "PanelFiltro"
        Me.PanelFiltro.Size = New System.Drawing.Size(583, 31)
        Me.PanelFiltro.TabIndex = 266
        Me.PanelFiltro.Visible = False
        '
        'cbFiltro
        '
        Me.cbFiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFiltro.FormattingEnabled = True
        Me.cbFiltro.Items.AddRange(New Object() {"Referencia", "Nombre", "Fecha Creacion", "Fecha de Modificacion", "Fecha de Baja"})
        Me.cbFiltro.Location = New System.Drawing.Point(3, 7)
        Me.cbFiltro.Name = "cbFiltro"
        Me.cbFiltro.Size = New System.Drawing.Size(184, 21)
        Me.cbFiltro.TabIndex = 1
        '
        'PanelTexto
        '
        Me.PanelTexto.Controls.Add(Me.txtTexto)
        Me.PanelTexto.Location = New System.Drawing.Point(193, 0)
        Me.PanelTexto.Name = "PanelTexto"
        Me.PanelTexto.Size = New System.Drawing.Size(390, 32)
        Me.PanelTexto.TabIndex = 2
        '
        'txtTexto
        '
        Me.txtTexto.Location = New System.Drawing.Point(4, 7)
        Me.txtTexto.Name = "txtTexto"
        Me.txtTexto.Size = New System.Drawing.Size(381, 20)
        Me.txtTexto.TabIndex = 0
        '
        'PanelFechas
        '
        Me.PanelFechas.Controls.Add(Me.dtHasta)
        Me.PanelFechas.Controls.Add(Me.Label4)
        Me.PanelFechas.Controls.Add(Me.dtDesde)
        Me.PanelFechas.Controls.Add(Me.Label2)
        Me.PanelFechas.Location = New System.Drawing.Point(193, -1)
        Me.PanelFechas.Name = "PanelFechas"
        Me.PanelFechas.Size = New System.Drawing.Size(390, 32)
        Me.PanelFechas.TabIndex = 3
        Me.PanelFechas.Visible = False
        '
        'dtHasta
        '
        Me.dtHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta.Location = New System.Drawing.Point(249, 8)
        Me.dtHasta.Name = "dtHasta"
        Me.dtHasta.Size = New System.Drawing.Size(110, 21)
        Me.dtHasta.TabIndex = 154
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(199, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 153
        Me.Label4.Text = "Hasta:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtDesde
        '
        Me.dtDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde.Location = New System.Drawing.Point(71, 8)
        Me.dtDesde.Name = "dtDesde"
        Me.dtDesde.Size = New System.Drawing.Size(110, 21)
        Me.dtDesde.TabIndex = 152
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 151
        Me.Label2.Text = "Desde:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ckFiltrar
        '
        Me.ckFiltrar.AutoSize = True
        Me.ckFiltrar.Location = New System.Drawing.Point(21, 73)
        Me.ckFiltrar.Name = "ckFiltrar"
        Me.ckFiltrar.Size = New System.Drawing.Size(51, 17)
        Me.ckFiltrar.TabIndex = 265
        Me.ckFiltrar.Text = "Filtrar"
        Me.ckFiltrar.UseVisualStyleBackColor = True
        '
        'lbSeleccionActual
        '
        Me.lbSeleccionActual.BackColor = System.Drawing.SystemColors.Info
        Me.lbSeleccionActual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbSeleccionActual.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbSeleccionActual.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSeleccionActual.Location = New System.Drawing.Point(3, 16)
        Me.lbSeleccionActual.Name = "lbSeleccionActual"
        Me.lbSeleccionActual.Size = New System.Drawing.Size(656, 43)
        Me.lbSeleccionActual.TabIndex = 264
        Me.lbSeleccionActual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.dgArticulos)
        Me.GroupBox3.Controls.Add(Me.pbProgreso)
        Me.GroupBox3.Controls.Add(Me.Panel2)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(3, 105)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(662, 473)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Artículos de la Selección"
        '
        'dgArticulos
        '
        Me.dgArticulos.AllowUserToAddRows = False
        Me.dgArticulos.AllowUserToDeleteRows = False
        Me.dgArticulos.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Gainsboro
        Me.dgArticulos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgArticulos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgArticulos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNArticulo, Me.cImagen, Me.cReferencia, Me.cNombre, Me.cFechaCreacion, Me.cFechaModificacion, Me.cFechaBaja, Me.cAExtinguir, Me.cIntrastat, Me.cLotes, Me.cTipoIva, Me.cPlantillaFichaTecnica, Me.cPlantillaProduccion, Me.cExportarAWeb, Me.cEnRebajas})
        Me.dgArticulos.ContextMenuStrip = Me.cmsAsignaciones
        Me.dgArticulos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgArticulos.Location = New System.Drawing.Point(3, 45)
        Me.dgArticulos.Name = "dgArticulos"
        Me.dgArticulos.ReadOnly = True
        Me.dgArticulos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgArticulos.Size = New System.Drawing.Size(656, 402)
        Me.dgArticulos.TabIndex = 0
        '
        'cNArticulo
        '
        Me.cNArticulo.DataPropertyName = "NArticulo"
        Me.cNArticulo.HeaderText = "NArticulo"
        Me.cNArticulo.Name = "cNArticulo"
        Me.cNArticulo.ReadOnly = True
        Me.cNArticulo.Visible = False
        '
        'cImagen
        '
        Me.cImagen.DataPropertyName = "Imagen"
        Me.cImagen.HeaderText = "Imagen"
        Me.cImagen.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        Me.cImagen.Name = "cImagen"
        Me.cImagen.ReadOnly = True
        Me.cImagen.Visible = False
        Me.cImagen.Width = 80
        '
        'cReferencia
        '
        Me.cReferencia.DataPropertyName = "Referencia"
        Me.cReferencia.HeaderText = "Referencia"
        Me.cReferencia.Name = "cReferencia"
        Me.cReferencia.ReadOnly = True
        '
        'cNombre
        '
        Me.cNombre.DataPropertyName = "Nombre"
        Me.cNombre.HeaderText = "Nombre"
        Me.cNombre.Name = "cNombre"
        Me.cNombre.ReadOnly = True
        Me.cNombre.Width = 250
        '
        'cFechaCreacion
        '
        Me.cFechaCreacion.DataPropertyName = "FechaCreacion"
        Me.cFechaCreacion.HeaderText = "F. Creación"
        Me.cFechaCreacion.Name = "cFechaCreacion"
        Me.cFechaCreacion.ReadOnly = True
        Me.cFechaCreacion.Width = 90
        '
        'cFechaModificacion
        '
        Me.cFechaModificacion.DataPropertyName = "FechaModificacion"
        Me.cFechaModificacion.HeaderText = "F. Modif."
        Me.cFechaModificacion.Name = "cFechaModificacion"
        Me.cFechaModificacion.ReadOnly = True
        Me.cFechaModificacion.Width = 90
        '
        'cFechaBaja
        '
        Me.cFechaBaja.DataPropertyName = "FechaBaja"
        Me.cFechaBaja.HeaderText = "F. Baja"
        Me.cFechaBaja.Name = "cFechaBaja"
        Me.cFechaBaja.ReadOnly = True
        '
        'cAExtinguir
        '
        Me.cAExtinguir.DataPropertyName = "AExtinguir"
        Me.cAExtinguir.HeaderText = "A Extinguir"
        Me.cAExtinguir.Name = "cAExtinguir"
        Me.cAExtinguir.ReadOnly = True
        Me.cAExtinguir.Visible = False
        '
        'cIntrastat
        '
        Me.cIntrastat.DataPropertyName = "IncluirEnIntrastat"
        Me.cIntrastat.HeaderText = "Instrastat"
        Me.cIntrastat.Name = "cIntrastat"
        Me.cIntrastat.ReadOnly = True
        Me.cIntrastat.Visible = False
        '
        'cLotes
        '
        Me.cLotes.DataPropertyName = "ControlLotes"
        Me.cLotes.HeaderText = "Lotes"
        Me.cLotes.Name = "cLotes"
        Me.cLotes.ReadOnly = True
        Me.cLotes.Visible = False
        '
        'cTipoIva
        '
        Me.cTipoIva.DataPropertyName = "TipoIVA"
        Me.cTipoIva.HeaderText = "Tipo IVA"
        Me.cTipoIva.Name = "cTipoIva"
        Me.cTipoIva.ReadOnly = True
        '
        'cPlantillaFichaTecnica
        '
        Me.cPlantillaFichaTecnica.DataPropertyName = "PlantillaFichaTecnica"
        Me.cPlantillaFichaTecnica.HeaderText = "Plant. F. Técnica"
        Me.cPlantillaFichaTecnica.Name = "cPlantillaFichaTecnica"
        Me.cPlantillaFichaTecnica.ReadOnly = True
        Me.cPlantillaFichaTecnica.Width = 150
        '
        'cPlantillaProduccion
        '
        Me.cPlantillaProduccion.DataPropertyName = "PlantillaProduccion"
        Me.cPlantillaProduccion.HeaderText = "Plant. Producción"
        Me.cPlantillaProduccion.Name = "cPlantillaProduccion"
        Me.cPlantillaProduccion.ReadOnly = True
        Me.cPlantillaProduccion.Visible = False
        Me.cPlantillaProduccion.Width = 150
        '
        'cExportarAWeb
        '
        Me.cExportarAWeb.DataPropertyName = "ExportarAWeb"
        Me.cExportarAWeb.HeaderText = "Exportar Web"
        Me.cExportarAWeb.Name = "cExportarAWeb"
        Me.cExportarAWeb.ReadOnly = True
        Me.cExportarAWeb.Visible = False
        '
        'cEnRebajas
        '
        Me.cEnRebajas.DataPropertyName = "EnRebajas"
        Me.cEnRebajas.HeaderText = "En Rebajas"
        Me.cEnRebajas.Name = "cEnRebajas"
        Me.cEnRebajas.ReadOnly = True
        Me.cEnRebajas.Visible = False
        '
        'cmsAsignaciones
        '
        Me.cmsAsignaciones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miCambiarReferencia, Me.miCambiarNombre, Me.ToolStripSeparator2, Me.miEliminarArticulo, Me.ToolStripSeparator3, Me.ToolStripMenuItem9, Me.miExtincion, Me.miIntrastat, Me.miControlLotes, Me.miWeb, Me.miRebajas, Me.ToolStripSeparator5, Me.miAsignarFamilia, Me.miAsignarSubfamilia, Me.miAsignarMarca, Me.miAsignarTemporada, Me.miAsignarCategoria, Me.miAsignarCalidad, Me.miAsignarFamiliasWeb, Me.ToolStripSeparator4, Me.miAsignarTipoIva, Me.ToolStripSeparator6, Me.miAsignarFichaTecnica, Me.miAsignarValoresFichaTecnica, Me.ToolStripSeparator7, Me.miAsignarPlantillaProduccion, Me.ToolStripSeparator8, Me.miRelacionarArticulosWeb, Me.ToolStripSeparator9, Me.miGenerarMetatags})
        Me.cmsAsignaciones.Name = "ContextMenuStrip1"
        Me.cmsAsignaciones.Size = New System.Drawing.Size(240, 536)
        '
        'miCambiarReferencia
        '
        Me.miCambiarReferencia.Name = "miCambiarReferencia"
        Me.miCambiarReferencia.Size = New System.Drawing.Size(239, 22)
        Me.miCambiarReferencia.Text = "Cambiar Referencia"
        '
        'miCambiarNombre
        '
        Me.miCambiarNombre.Name = "miCambiarNombre"
        Me.miCambiarNombre.Size = New System.Drawing.Size(239, 22)
        Me.miCambiarNombre.Text = "Cambiar Nombre"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(236, 6)
        '
        'miEliminarArticulo
        '
        Me.miEliminarArticulo.Name = "miEliminarArticulo"
        Me.miEliminarArticulo.Size = New System.Drawing.Size(239, 22)
        Me.miEliminarArticulo.Text = "Eliminar Artículo"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miDardeBaja, Me.miDardeAlta})
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItem9.Text = "Altas y Bajas"
        '
        'miDardeBaja
        '
        Me.miDardeBaja.Name = "miDardeBaja"
        Me.miDardeBaja.Size = New System.Drawing.Size(133, 22)
        Me.miDardeBaja.Text = "Dar de Baja"
        '
        'miDardeAlta
        '
        Me.miDardeAlta.Name = "miDardeAlta"
        Me.miDardeAlta.Size = New System.Drawing.Size(133, 22)
        Me.miDardeAlta.Text = "Dar de Alta"
        '
        'miExtincion
        '
        Me.miExtincion.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miMarcarAExtinguir, Me.miDesmarcarAExtinguir})
        Me.miExtincion.Name = "miExtincion"
        Me.miExtincion.Size = New System.Drawing.Size(239, 22)
        Me.miExtincion.Text = "Extinción de Artículos"
        '
        'miMarcarAExtinguir
        '
        Me.miMarcarAExtinguir.Name = "miMarcarAExtinguir"
        Me.miMarcarAExtinguir.Size = New System.Drawing.Size(269, 22)
        Me.miMarcarAExtinguir.Text = "Marcar Como Artículo a Extinguir"
        '
        'miDesmarcarAExtinguir
        '
        Me.miDesmarcarAExtinguir.Name = "miDesmarcarAExtinguir"
        Me.miDesmarcarAExtinguir.Size = New System.Drawing.Size(269, 22)
        Me.miDesmarcarAExtinguir.Text = "Desmarcar Como Artículo a Extinguir"
        '
        'miIntrastat
        '
        Me.miIntrastat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miIncluirIntrastat, Me.miNoIncluirIntrastat})
        Me.miIntrastat.Name = "miIntrastat"
        Me.miIntrastat.Size = New System.Drawing.Size(239, 22)
        Me.miIntrastat.Text = "Intrastat"
        Me.miIntrastat.Visible = False
        '
        'miIncluirIntrastat
        '
        Me.miIncluirIntrastat.Name = "miIncluirIntrastat"
        Me.miIncluirIntrastat.Size = New System.Drawing.Size(188, 22)
        Me.miIncluirIntrastat.Text = "Incluir en Intrastat"
        '
        'miNoIncluirIntrastat
        '
        Me.miNoIncluirIntrastat.Name = "miNoIncluirIntrastat"
        Me.miNoIncluirIntrastat.Size = New System.Drawing.Size(188, 22)
        Me.miNoIncluirIntrastat.Text = "No Incluir en Intrastat"
        '
        'miControlLotes
        '
        Me.miControlLotes.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miActivarControlLotes, Me.miDesactivarControlLotes})
        Me.miControlLotes.Name = "miControlLotes"
        Me.miControlLotes.Size = New System.Drawing.Size(239, 22)
        Me.miControlLotes.Text = "Control de Lotes"
        Me.miControlLotes.Visible = False
        '
        'miActivarControlLotes
        '
        Me.miActivarControlLotes.Name = "miActivarControlLotes"
        Me.miActivarControlLotes.Size = New System.Drawing.Size(218, 22)
        Me.miActivarControlLotes.Text = "Activar Control de Lotes"
        '
        'miDesactivarControlLotes
        '
        Me.miDesactivarControlLotes.Name = "miDesactivarControlLotes"
        Me.miDesactivarControlLotes.Size = New System.Drawing.Size(218, 22)
        Me.miDesactivarControlLotes.Text = "Desactivar Control de Lotes"
        '
        'miWeb
        '
        Me.miWeb.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miExportarWeb, Me.miNoExportarWeb})
        Me.miWeb.Name = "miWeb"
        Me.miWeb.Size = New System.Drawing.Size(239, 22)
        Me.miWeb.Text = "Exportar a Web"
        Me.miWeb.Visible = False
        '
        'miExportarWeb
        '
        Me.miExportarWeb.Name = "miExportarWeb"
        Me.miExportarWeb.Size = New System.Drawing.Size(300, 22)
        Me.miExportarWeb.Text = "Incluir Artículo en Exportacion a la Web"
        '
        'miNoExportarWeb
        '
        Me.miNoExportarWeb.Name = "miNoExportarWeb"
        Me.miNoExportarWeb.Size = New System.Drawing.Size(300, 22)
        Me.miNoExportarWeb.Text = "No Incluir Artículo en Exportacion a la Web"
        '
        'miRebajas
        '
        Me.miRebajas.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miActivarRebajas, Me.miDesactivarRebajas})
        Me.miRebajas.Name = "miRebajas"
        Me.miRebajas.Size = New System.Drawing.Size(239, 22)
        Me.miRebajas.Text = "Rebajas"
        Me.miRebajas.Visible = False
        '
        'miActivarRebajas
        '
        Me.miActivarRebajas.Name = "miActivarRebajas"
        Me.miActivarRebajas.Size = New System.Drawing.Size(232, 22)
        Me.miActivarRebajas.Text = "Activar Artículo en Rebajas"
        '
        'miDesactivarRebajas
        '
        Me.miDesactivarRebajas.Name = "miDesactivarRebajas"
        Me.miDesactivarRebajas.Size = New System.Drawing.Size(232, 22)
        Me.miDesactivarRebajas.Text = "Desactivar Articulo en Rebajas"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(236, 6)
        '
        'miAsignarFamilia
        '
        Me.miAsignarFamilia.Name = "miAsignarFamilia"
        Me.miAsignarFamilia.Size = New System.Drawing.Size(239, 22)
        Me.miAsignarFamilia.Text = "Asignar Familia"
        '
        'miAsignarSubfamilia
        '
        Me.miAsignarSubfamilia.Name = "miAsignarSubfamilia"
        Me.miAsignarSubfamilia.Size = New System.Drawing.Size(239, 22)
        Me.miAsignarSubfamilia.Text = "Asignar Subfamilia"
        '
        'miAsignarMarca
        '
        Me.miAsignarMarca.Name = "miAsignarMarca"
        Me.miAsignarMarca.Size = New System.Drawing.Size(239, 22)
        Me.miAsignarMarca.Text = "Asignar Marca"
        '
        'miAsignarTemporada
        '
        Me.miAsignarTemporada.Name = "miAsignarTemporada"
        Me.miAsignarTemporada.Size = New System.Drawing.Size(239, 22)
        Me.miAsignarTemporada.Text = "Asignar Temporada"
        '
        'miAsignarCategoria
        '
        Me.miAsignarCategoria.Name = "miAsignarCategoria"
        Me.miAsignarCategoria.Size = New System.Drawing.Size(239, 22)
        Me.miAsignarCategoria.Text = "Asignar Categoria"
        '
        'miAsignarCalidad
        '
        Me.miAsignarCalidad.Name = "miAsignarCalidad"
        Me.miAsignarCalidad.Size = New System.Drawing.Size(239, 22)
        Me.miAsignarCalidad.Text = "Asignar Calidad"
        '
        'miAsignarFamiliasWeb
        '
        Me.miAsignarFamiliasWeb.Name = "miAsignarFamiliasWeb"
        Me.miAsignarFamiliasWeb.Size = New System.Drawing.Size(239, 22)
        Me.miAsignarFamiliasWeb.Text = "Asignar Familias Web"
        Me.miAsignarFamiliasWeb.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(236, 6)
        '
        'miAsignarTipoIva
        '
        Me.miAsignarTipoIva.Name = "miAsignarTipoIva"
        Me.miAsignarTipoIva.Size = New System.Drawing.Size(239, 22)
        Me.miAsignarTipoIva.Text = "Asignar Tipo de Iva"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(236, 6)
        '
        'miAsignarFichaTecnica
        '
        Me.miAsignarFichaTecnica.Name = "miAsignarFichaTecnica"
        Me.miAsignarFichaTecnica.Size = New System.Drawing.Size(239, 22)
        Me.miAsignarFichaTecnica.Text = "Asignar Ficha Técnica"
        '
        'miAsignarValoresFichaTecnica
        '
        Me.miAsignarValoresFichaTecnica.Name = "miAsignarValoresFichaTecnica"
        Me.miAsignarValoresFichaTecnica.Size = New System.Drawing.Size(239, 22)
        Me.miAsignarValoresFichaTecnica.Text = "Asignar Valores Ficha Técnica"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(236, 6)
        '
        'miAsignarPlantillaProduccion
        '
        Me.miAsignarPlantillaProduccion.Name = "miAsignarPlantillaProduccion"
        Me.miAsignarPlantillaProduccion.Size = New System.Drawing.Size(239, 22)
        Me.miAsignarPlantillaProduccion.Text = "Asignar Plantilla de Producción"
        Me.miAsignarPlantillaProduccion.Visible = False
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(236, 6)
        '
        'miRelacionarArticulosWeb
        '
        Me.miRelacionarArticulosWeb.Name = "miRelacionarArticulosWeb"
        Me.miRelacionarArticulosWeb.Size = New System.Drawing.Size(239, 22)
        Me.miRelacionarArticulosWeb.Text = "Relacionar Artículos entre Si"
        Me.miRelacionarArticulosWeb.Visible = False
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(236, 6)
        '
        'miGenerarMetatags
        '
        Me.miGenerarMetatags.Name = "miGenerarMetatags"
        Me.miGenerarMetatags.Size = New System.Drawing.Size(239, 22)
        Me.miGenerarMetatags.Text = "Generar Metatags"
        Me.miGenerarMetatags.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ckVerArticulosSubfamilias)
        Me.Panel2.Controls.Add(Me.btnSeleccionarTodo)
        Me.Panel2.Controls.Add(Me.btnActualizar)
        Me.Panel2.Controls.Add(Me.ckMostrarImagenes)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 16)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(656, 29)
        Me.Panel2.TabIndex = 2
        '
        'ckMostrarImagenes
        '
        Me.ckMostrarImagenes.AutoSize = True
        Me.ckMostrarImagenes.Location = New System.Drawing.Point(18, 5)
        Me.ckMostrarImagenes.Name = "ckMostrarImagenes"
        Me.ckMostrarImagenes.Size = New System.Drawing.Size(110, 17)
        Me.ckMostrarImagenes.TabIndex = 1
        Me.ckMostrarImagenes.Text = "Mostrar Imagenes"
        Me.ckMostrarImagenes.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1007, 36)
        Me.ToolStrip1.TabIndex = 167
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
        'Timer1
        '
        Me.Timer1.Interval = 300
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "NArticulo"
        Me.DataGridViewTextBoxColumn1.HeaderText = "NArticulo"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Referencia"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Nombre"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Nombre"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 250
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "FechaCreacion"
        Me.DataGridViewTextBoxColumn4.HeaderText = "F. Creación"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 90
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "FechaModificacion"
        Me.DataGridViewTextBoxColumn5.HeaderText = "F. Modif."
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 90
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "FechaBaja"
        Me.DataGridViewTextBoxColumn6.HeaderText = "F. Baja"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "TipoIVA"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Tipo IVA"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "PlantillaProduccion"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Plant. Producción"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 150
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "PlantillaProduccion"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Plant. Producción"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 150
        '
        'pbProgreso
        '
        Me.pbProgreso.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pbProgreso.Location = New System.Drawing.Point(3, 447)
        Me.pbProgreso.Name = "pbProgreso"
        Me.pbProgreso.Size = New System.Drawing.Size(656, 23)
        Me.pbProgreso.TabIndex = 3
        Me.pbProgreso.Visible = False
        '
        'btnActualizar
        '
        Me.btnActualizar.Image = CType(resources.GetObject("btnActualizar.Image"), System.Drawing.Image)
        Me.btnActualizar.Location = New System.Drawing.Point(399, 1)
        Me.btnActualizar.Name = "btnActualizar"
        Me.btnActualizar.Size = New System.Drawing.Size(118, 23)
        Me.btnActualizar.TabIndex = 2
        Me.btnActualizar.Text = "Actualizar Tabla"
        Me.btnActualizar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnActualizar.UseVisualStyleBackColor = True
        '
        'btnSeleccionarTodo
        '
        Me.btnSeleccionarTodo.Image = CType(resources.GetObject("btnSeleccionarTodo.Image"), System.Drawing.Image)
        Me.btnSeleccionarTodo.Location = New System.Drawing.Point(523, 1)
        Me.btnSeleccionarTodo.Name = "btnSeleccionarTodo"
        Me.btnSeleccionarTodo.Size = New System.Drawing.Size(118, 23)
        Me.btnSeleccionarTodo.TabIndex = 3
        Me.btnSeleccionarTodo.Text = "Seleccionar Todo"
        Me.btnSeleccionarTodo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSeleccionarTodo.UseVisualStyleBackColor = True
        '
        'ckVerArticulosSubfamilias
        '
        Me.ckVerArticulosSubfamilias.AutoSize = True
        Me.ckVerArticulosSubfamilias.Location = New System.Drawing.Point(163, 5)
        Me.ckVerArticulosSubfamilias.Name = "ckVerArticulosSubfamilias"
        Me.ckVerArticulosSubfamilias.Size = New System.Drawing.Size(143, 17)
        Me.ckVerArticulosSubfamilias.TabIndex = 4
        Me.ckVerArticulosSubfamilias.Text = "Ver Artículos Subfamilias"
        Me.ckVerArticulosSubfamilias.UseVisualStyleBackColor = True
        Me.ckVerArticulosSubfamilias.Visible = False
        '
        'frmGestionArticulos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1007, 617)
        Me.ControlBox = False
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.KeyPreview = True
        Me.Name = "frmGestionArticulos"
        Me.ShowIcon = False
        Me.Text = "Organización de Artículos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.PanelFiltro.ResumeLayout(False)
        Me.PanelTexto.ResumeLayout(False)
        Me.PanelTexto.PerformLayout()
        Me.PanelFechas.ResumeLayout(False)
        Me.PanelFechas.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.dgArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsAsignaciones.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnActualizar As System.Windows.Forms.Button
    Friend WithEvents btnSeleccionarTodo As System.Windows.Forms.Button
    Friend WithEvents cAExtinguir As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cEnRebajas As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cExportarAWeb As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cFechaBaja As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaCreacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaModificacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cIntrastat As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cLotes As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cNArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPlantillaFichaTecnica As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPlantillaProduccion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTipoIva As System.Windows.Forms.DataGridViewTextBoxColumn
    Private components As System.ComponentModel.IContainer
    Friend WithEvents miActivarRebajas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miAsignarFamiliasWeb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miAsignarValoresFichaTecnica As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miDesactivarRebajas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miEliminarArticulo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miGenerarMetatags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miRebajas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miRelacionarArticulosWeb As System.Windows.Forms.ToolStripMenuItem
End Class
