Partial Class frmAlmacenes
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlmacenes))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton()
        Me.btnModificar = New System.Windows.Forms.ToolStripButton()
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton()
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton()
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnBuscar = New System.Windows.Forms.ToolStripButton()
        Me.btnRecorridos = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSplitButton2 = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.pDatos = New System.Windows.Forms.Panel()
        Me.ckDefecto = New System.Windows.Forms.CheckBox()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtDescripcion = New System.Windows.Forms.TextBox()
        Me.listaAlmacenes = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cDefecto = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lbAlmacen = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Tabla = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnImprimir = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TablaHileras = New System.Windows.Forms.DataGridView()
        Me.cPegar = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PEGARToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.COPIARPROPIEDADESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PEGARPROPIEDADESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lbCodigo = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnDeshabilitarAltura = New System.Windows.Forms.Button()
        Me.btnHabilitarAltura = New System.Windows.Forms.Button()
        Me.btnEliminarAltura = New System.Windows.Forms.Button()
        Me.btnAñadirAltura = New System.Windows.Forms.Button()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.btnAñadirHilera = New System.Windows.Forms.ToolStripButton()
        Me.btnEliminarHilera = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.HojaA4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EtiqutetadoraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnPrioridadBloqueoAlturasHilera = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TablaPasillos = New System.Windows.Forms.DataGridView()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.btnAñadirPasillo = New System.Windows.Forms.ToolStripButton()
        Me.btnEliminarPasillo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pDatos.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.TablaHileras, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cPegar.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.TablaPasillos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar, Me.btnEliminar, Me.ToolStripSeparator2, Me.btnBuscar, Me.btnRecorridos, Me.ToolStripButton3, Me.ToolStripSplitButton2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1053, 36)
        Me.ToolStrip1.TabIndex = 7
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(42, 33)
        Me.btnCerrar.Text = "Cerrar"
        Me.btnCerrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 36)
        '
        'btnNuevo
        '
        Me.btnNuevo.Image = CType(resources.GetObject("btnNuevo.Image"), System.Drawing.Image)
        Me.btnNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(42, 33)
        Me.btnNuevo.Text = "Nuevo"
        Me.btnNuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnNuevo.ToolTipText = "Nuevo (F2)"
        '
        'btnModificar
        '
        Me.btnModificar.Enabled = False
        Me.btnModificar.Image = CType(resources.GetObject("btnModificar.Image"), System.Drawing.Image)
        Me.btnModificar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(54, 33)
        Me.btnModificar.Tag = ""
        Me.btnModificar.Text = "Modificar"
        Me.btnModificar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnModificar.ToolTipText = "Modificar (F3)"
        '
        'btnGuardar
        '
        Me.btnGuardar.Enabled = False
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(50, 33)
        Me.btnGuardar.Text = "Guardar"
        Me.btnGuardar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnGuardar.ToolTipText = "Guardar (F4)"
        '
        'btnCancelar
        '
        Me.btnCancelar.Enabled = False
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(53, 33)
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCancelar.ToolTipText = "Cancela los cambios realizados y vuelve al estado inicial (ESC)"
        '
        'btnEliminar
        '
        Me.btnEliminar.Enabled = False
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(47, 33)
        Me.btnEliminar.Text = "Eliminar"
        Me.btnEliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnEliminar.ToolTipText = "Eliminar (F5)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 36)
        '
        'btnBuscar
        '
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(43, 33)
        Me.btnBuscar.Text = "Buscar"
        Me.btnBuscar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnBuscar.ToolTipText = "Buscar (F6)"
        Me.btnBuscar.Visible = False
        '
        'btnRecorridos
        '
        Me.btnRecorridos.Image = CType(resources.GetObject("btnRecorridos.Image"), System.Drawing.Image)
        Me.btnRecorridos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRecorridos.Name = "btnRecorridos"
        Me.btnRecorridos.Size = New System.Drawing.Size(62, 33)
        Me.btnRecorridos.Text = "Recorridos"
        Me.btnRecorridos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(107, 33)
        Me.ToolStripButton3.Text = "Prioridad Almacenes"
        Me.ToolStripButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton3.ToolTipText = "Prioridad y bloqueo en entradas y salidas de las alturas de la Hilera"
        '
        'ToolStripSplitButton2
        '
        Me.ToolStripSplitButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.ToolStripMenuItem4})
        Me.ToolStripSplitButton2.Image = CType(resources.GetObject("ToolStripSplitButton2.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton2.Name = "ToolStripSplitButton2"
        Me.ToolStripSplitButton2.Size = New System.Drawing.Size(104, 33)
        Me.ToolStripSplitButton2.Text = "Imprimir Almacén"
        Me.ToolStripSplitButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(151, 22)
        Me.ToolStripMenuItem3.Text = "Hoja A4"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(151, 22)
        Me.ToolStripMenuItem4.Text = "Etiqutetadora"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pDatos)
        Me.GroupBox1.Controls.Add(Me.listaAlmacenes)
        Me.GroupBox1.Controls.Add(Me.lbAlmacen)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1053, 125)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'pDatos
        '
        Me.pDatos.Controls.Add(Me.ckDefecto)
        Me.pDatos.Controls.Add(Me.txtCodigo)
        Me.pDatos.Controls.Add(Me.Label19)
        Me.pDatos.Controls.Add(Me.Label18)
        Me.pDatos.Controls.Add(Me.txtDescripcion)
        Me.pDatos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pDatos.Location = New System.Drawing.Point(3, 41)
        Me.pDatos.Name = "pDatos"
        Me.pDatos.Size = New System.Drawing.Size(490, 81)
        Me.pDatos.TabIndex = 0
        '
        'ckDefecto
        '
        Me.ckDefecto.AutoSize = True
        Me.ckDefecto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckDefecto.Location = New System.Drawing.Point(68, 61)
        Me.ckDefecto.Name = "ckDefecto"
        Me.ckDefecto.Size = New System.Drawing.Size(146, 17)
        Me.ckDefecto.TabIndex = 103
        Me.ckDefecto.Text = "Almacén Por Defecto"
        Me.ckDefecto.UseVisualStyleBackColor = True
        '
        'txtCodigo
        '
        Me.txtCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(68, 12)
        Me.txtCodigo.MaxLength = 2
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(26, 21)
        Me.txtCodigo.TabIndex = 99
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(6, 14)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(59, 15)
        Me.Label19.TabIndex = 102
        Me.Label19.Text = "Código :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(3, 39)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(62, 15)
        Me.Label18.TabIndex = 101
        Me.Label18.Text = "Nombre :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescripcion
        '
        Me.txtDescripcion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcion.Location = New System.Drawing.Point(68, 36)
        Me.txtDescripcion.MaxLength = 100
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Size = New System.Drawing.Size(402, 21)
        Me.txtDescripcion.TabIndex = 100
        '
        'listaAlmacenes
        '
        Me.listaAlmacenes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.cDefecto})
        Me.listaAlmacenes.Dock = System.Windows.Forms.DockStyle.Right
        Me.listaAlmacenes.FullRowSelect = True
        Me.listaAlmacenes.GridLines = True
        Me.listaAlmacenes.Location = New System.Drawing.Point(493, 41)
        Me.listaAlmacenes.Name = "listaAlmacenes"
        Me.listaAlmacenes.Size = New System.Drawing.Size(557, 81)
        Me.listaAlmacenes.TabIndex = 1
        Me.listaAlmacenes.UseCompatibleStateImageBehavior = False
        Me.listaAlmacenes.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ">"
        Me.ColumnHeader1.Width = 40
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Nombre Almacén"
        Me.ColumnHeader2.Width = 379
        '
        'cDefecto
        '
        Me.cDefecto.Text = "Defecto"
        Me.cDefecto.Width = 65
        '
        'lbAlmacen
        '
        Me.lbAlmacen.BackColor = System.Drawing.Color.LightBlue
        Me.lbAlmacen.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbAlmacen.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAlmacen.Location = New System.Drawing.Point(3, 17)
        Me.lbAlmacen.Name = "lbAlmacen"
        Me.lbAlmacen.Size = New System.Drawing.Size(1047, 24)
        Me.lbAlmacen.TabIndex = 2
        Me.lbAlmacen.Text = "ALMACENES"
        Me.lbAlmacen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Tabla)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.ToolStrip2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 161)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1053, 560)
        Me.Panel2.TabIndex = 10
        '
        'Tabla
        '
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader5})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.FullRowSelect = True
        Me.Tabla.GridLines = True
        Me.Tabla.Location = New System.Drawing.Point(0, 394)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(858, 166)
        Me.Tabla.TabIndex = 11
        Me.Tabla.UseCompatibleStateImageBehavior = False
        Me.Tabla.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Cód."
        Me.ColumnHeader3.Width = 55
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Ref."
        Me.ColumnHeader4.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Articulo"
        Me.ColumnHeader6.Width = 350
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Color"
        Me.ColumnHeader7.Width = 85
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Talla"
        Me.ColumnHeader8.Width = 80
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.DisplayIndex = 6
        Me.ColumnHeader9.Text = "Cantidad"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader9.Width = 70
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnImprimir)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox2.Location = New System.Drawing.Point(858, 394)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(195, 166)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        '
        'btnImprimir
        '
        Me.btnImprimir.BackColor = System.Drawing.Color.White
        Me.btnImprimir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.ForeColor = System.Drawing.Color.Black
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImprimir.Location = New System.Drawing.Point(6, 20)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(180, 27)
        Me.btnImprimir.TabIndex = 24
        Me.btnImprimir.Text = "Imprimir Listado"
        Me.btnImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImprimir.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.TablaHileras)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.ToolStrip3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(0, 157)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1053, 237)
        Me.Panel3.TabIndex = 10
        '
        'TablaHileras
        '
        Me.TablaHileras.AllowUserToAddRows = False
        Me.TablaHileras.AllowUserToDeleteRows = False
        Me.TablaHileras.AllowUserToOrderColumns = True
        Me.TablaHileras.AllowUserToResizeColumns = False
        Me.TablaHileras.AllowUserToResizeRows = False
        Me.TablaHileras.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TablaHileras.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.TablaHileras.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TablaHileras.DefaultCellStyle = DataGridViewCellStyle2
        Me.TablaHileras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaHileras.Location = New System.Drawing.Point(0, 36)
        Me.TablaHileras.Name = "TablaHileras"
        Me.TablaHileras.RowHeadersWidth = 5
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.IndianRed
        Me.TablaHileras.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.TablaHileras.RowTemplate.Height = 50
        Me.TablaHileras.Size = New System.Drawing.Size(858, 201)
        Me.TablaHileras.TabIndex = 11
        '
        'cPegar
        '
        Me.cPegar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PEGARToolStripMenuItem, Me.COPIARPROPIEDADESToolStripMenuItem, Me.PEGARPROPIEDADESToolStripMenuItem})
        Me.cPegar.Name = "cPegar"
        Me.cPegar.Size = New System.Drawing.Size(198, 70)
        '
        'PEGARToolStripMenuItem
        '
        Me.PEGARToolStripMenuItem.Name = "PEGARToolStripMenuItem"
        Me.PEGARToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.PEGARToolStripMenuItem.Text = "PEGAR CONTENIDO"
        '
        'COPIARPROPIEDADESToolStripMenuItem
        '
        Me.COPIARPROPIEDADESToolStripMenuItem.Name = "COPIARPROPIEDADESToolStripMenuItem"
        Me.COPIARPROPIEDADESToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.COPIARPROPIEDADESToolStripMenuItem.Text = "COPIAR PROPIEDADES"
        '
        'PEGARPROPIEDADESToolStripMenuItem
        '
        Me.PEGARPROPIEDADESToolStripMenuItem.Name = "PEGARPROPIEDADESToolStripMenuItem"
        Me.PEGARPROPIEDADESToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.PEGARPROPIEDADESToolStripMenuItem.Text = "PEGAR PROPIEDADES"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.lbCodigo)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.btnDeshabilitarAltura)
        Me.Panel4.Controls.Add(Me.btnHabilitarAltura)
        Me.Panel4.Controls.Add(Me.btnEliminarAltura)
        Me.Panel4.Controls.Add(Me.btnAñadirAltura)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(858, 36)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(195, 201)
        Me.Panel4.TabIndex = 10
        '
        'lbCodigo
        '
        Me.lbCodigo.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.lbCodigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCodigo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCodigo.Location = New System.Drawing.Point(26, 150)
        Me.lbCodigo.Name = "lbCodigo"
        Me.lbCodigo.Size = New System.Drawing.Size(143, 22)
        Me.lbCodigo.TabIndex = 5
        Me.lbCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(31, 134)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(132, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Código Ubicación"
        '
        'btnDeshabilitarAltura
        '
        Me.btnDeshabilitarAltura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeshabilitarAltura.Image = CType(resources.GetObject("btnDeshabilitarAltura.Image"), System.Drawing.Image)
        Me.btnDeshabilitarAltura.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeshabilitarAltura.Location = New System.Drawing.Point(6, 92)
        Me.btnDeshabilitarAltura.Name = "btnDeshabilitarAltura"
        Me.btnDeshabilitarAltura.Size = New System.Drawing.Size(180, 27)
        Me.btnDeshabilitarAltura.TabIndex = 3
        Me.btnDeshabilitarAltura.Text = "Deshabilitar Altura"
        Me.btnDeshabilitarAltura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDeshabilitarAltura.UseVisualStyleBackColor = True
        '
        'btnHabilitarAltura
        '
        Me.btnHabilitarAltura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHabilitarAltura.Image = CType(resources.GetObject("btnHabilitarAltura.Image"), System.Drawing.Image)
        Me.btnHabilitarAltura.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHabilitarAltura.Location = New System.Drawing.Point(6, 63)
        Me.btnHabilitarAltura.Name = "btnHabilitarAltura"
        Me.btnHabilitarAltura.Size = New System.Drawing.Size(180, 27)
        Me.btnHabilitarAltura.TabIndex = 2
        Me.btnHabilitarAltura.Text = "Habilitar Altura"
        Me.btnHabilitarAltura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnHabilitarAltura.UseVisualStyleBackColor = True
        '
        'btnEliminarAltura
        '
        Me.btnEliminarAltura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarAltura.Image = CType(resources.GetObject("btnEliminarAltura.Image"), System.Drawing.Image)
        Me.btnEliminarAltura.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEliminarAltura.Location = New System.Drawing.Point(6, 33)
        Me.btnEliminarAltura.Name = "btnEliminarAltura"
        Me.btnEliminarAltura.Size = New System.Drawing.Size(180, 27)
        Me.btnEliminarAltura.TabIndex = 1
        Me.btnEliminarAltura.Text = "Eliminar Altura"
        Me.btnEliminarAltura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEliminarAltura.UseVisualStyleBackColor = True
        '
        'btnAñadirAltura
        '
        Me.btnAñadirAltura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirAltura.Image = CType(resources.GetObject("btnAñadirAltura.Image"), System.Drawing.Image)
        Me.btnAñadirAltura.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAñadirAltura.Location = New System.Drawing.Point(6, 3)
        Me.btnAñadirAltura.Name = "btnAñadirAltura"
        Me.btnAñadirAltura.Size = New System.Drawing.Size(180, 27)
        Me.btnAñadirAltura.TabIndex = 0
        Me.btnAñadirAltura.Text = "Añadir Altura"
        Me.btnAñadirAltura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAñadirAltura.UseVisualStyleBackColor = True
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAñadirHilera, Me.btnEliminarHilera, Me.ToolStripButton1, Me.btnPrioridadBloqueoAlturasHilera, Me.ToolStripButton2})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(1053, 36)
        Me.ToolStrip3.TabIndex = 9
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'btnAñadirHilera
        '
        Me.btnAñadirHilera.Image = CType(resources.GetObject("btnAñadirHilera.Image"), System.Drawing.Image)
        Me.btnAñadirHilera.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAñadirHilera.Name = "btnAñadirHilera"
        Me.btnAñadirHilera.Size = New System.Drawing.Size(72, 33)
        Me.btnAñadirHilera.Text = "Añadir Hilera"
        Me.btnAñadirHilera.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnEliminarHilera
        '
        Me.btnEliminarHilera.Image = CType(resources.GetObject("btnEliminarHilera.Image"), System.Drawing.Image)
        Me.btnEliminarHilera.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminarHilera.Name = "btnEliminarHilera"
        Me.btnEliminarHilera.Size = New System.Drawing.Size(77, 33)
        Me.btnEliminarHilera.Text = "Eliminar Hilera"
        Me.btnEliminarHilera.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HojaA4ToolStripMenuItem, Me.EtiqutetadoraToolStripMenuItem})
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(91, 33)
        Me.ToolStripButton1.Text = "Imprimir Hilera"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'HojaA4ToolStripMenuItem
        '
        Me.HojaA4ToolStripMenuItem.Name = "HojaA4ToolStripMenuItem"
        Me.HojaA4ToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.HojaA4ToolStripMenuItem.Text = "Hoja A4"
        '
        'EtiqutetadoraToolStripMenuItem
        '
        Me.EtiqutetadoraToolStripMenuItem.Name = "EtiqutetadoraToolStripMenuItem"
        Me.EtiqutetadoraToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.EtiqutetadoraToolStripMenuItem.Text = "Etiqutetadora"
        '
        'btnPrioridadBloqueoAlturasHilera
        '
        Me.btnPrioridadBloqueoAlturasHilera.Image = CType(resources.GetObject("btnPrioridadBloqueoAlturasHilera.Image"), System.Drawing.Image)
        Me.btnPrioridadBloqueoAlturasHilera.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPrioridadBloqueoAlturasHilera.Name = "btnPrioridadBloqueoAlturasHilera"
        Me.btnPrioridadBloqueoAlturasHilera.Size = New System.Drawing.Size(120, 33)
        Me.btnPrioridadBloqueoAlturasHilera.Text = "Prioridad Alturas Hilera"
        Me.btnPrioridadBloqueoAlturasHilera.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnPrioridadBloqueoAlturasHilera.ToolTipText = "Prioridad y bloqueo en entradas y salidas de las alturas de la Hilera"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(127, 33)
        Me.ToolStripButton2.Text = "Propiedades de la altura"
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TablaPasillos)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 65)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1053, 92)
        Me.Panel1.TabIndex = 9
        '
        'TablaPasillos
        '
        Me.TablaPasillos.AllowUserToAddRows = False
        Me.TablaPasillos.AllowUserToDeleteRows = False
        Me.TablaPasillos.AllowUserToOrderColumns = True
        Me.TablaPasillos.AllowUserToResizeColumns = False
        Me.TablaPasillos.AllowUserToResizeRows = False
        Me.TablaPasillos.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TablaPasillos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.TablaPasillos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TablaPasillos.DefaultCellStyle = DataGridViewCellStyle5
        Me.TablaPasillos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaPasillos.Location = New System.Drawing.Point(0, 0)
        Me.TablaPasillos.Name = "TablaPasillos"
        Me.TablaPasillos.RowHeadersWidth = 5
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.IndianRed
        Me.TablaPasillos.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.TablaPasillos.RowTemplate.Height = 68
        Me.TablaPasillos.Size = New System.Drawing.Size(1053, 92)
        Me.TablaPasillos.TabIndex = 0
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAñadirPasillo, Me.btnEliminarPasillo, Me.ToolStripSplitButton1})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 29)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(1053, 36)
        Me.ToolStrip2.TabIndex = 8
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'btnAñadirPasillo
        '
        Me.btnAñadirPasillo.Image = CType(resources.GetObject("btnAñadirPasillo.Image"), System.Drawing.Image)
        Me.btnAñadirPasillo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAñadirPasillo.Name = "btnAñadirPasillo"
        Me.btnAñadirPasillo.Size = New System.Drawing.Size(74, 33)
        Me.btnAñadirPasillo.Text = "Añadir Pasillo"
        Me.btnAñadirPasillo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnEliminarPasillo
        '
        Me.btnEliminarPasillo.Image = CType(resources.GetObject("btnEliminarPasillo.Image"), System.Drawing.Image)
        Me.btnEliminarPasillo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminarPasillo.Name = "btnEliminarPasillo"
        Me.btnEliminarPasillo.Size = New System.Drawing.Size(79, 33)
        Me.btnEliminarPasillo.Text = "Eliminar Pasillo"
        Me.btnEliminarPasillo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2})
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(93, 33)
        Me.ToolStripSplitButton1.Text = "Imprimir Pasillo"
        Me.ToolStripSplitButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(151, 22)
        Me.ToolStripMenuItem1.Text = "Hoja A4"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(151, 22)
        Me.ToolStripMenuItem2.Text = "Etiqutetadora"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.LightBlue
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1053, 29)
        Me.Label1.TabIndex = 3
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.DisplayIndex = 5
        Me.ColumnHeader5.Text = "Nº Lote"
        Me.ColumnHeader5.Width = 80
        '
        'frmAlmacenes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1053, 721)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "frmAlmacenes"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Almacenes"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.pDatos.ResumeLayout(False)
        Me.pDatos.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.TablaHileras, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cPegar.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.TablaPasillos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents COPIARPROPIEDADESToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PEGARPROPIEDADESToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PEGARToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnAñadirAltura As System.Windows.Forms.Button
    Friend WithEvents btnAñadirHilera As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAñadirPasillo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDeshabilitarAltura As System.Windows.Forms.Button
    Friend WithEvents btnEliminarAltura As System.Windows.Forms.Button
    Friend WithEvents btnEliminarHilera As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminarPasillo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnHabilitarAltura As System.Windows.Forms.Button
    Friend WithEvents btnImprimir As System.Windows.Forms.Button
    Friend WithEvents btnRecorridos As System.Windows.Forms.ToolStripButton
    Friend WithEvents cPegar As System.Windows.Forms.ContextMenuStrip
    Private components As System.ComponentModel.IContainer
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cDefecto As System.Windows.Forms.ColumnHeader
End Class
