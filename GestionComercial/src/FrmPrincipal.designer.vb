<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrincipal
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrincipal))
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.PanelIzquierda = New System.Windows.Forms.Panel()
        Me.ArbolMenu = New System.Windows.Forms.TreeView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbTitulo = New System.Windows.Forms.Label()
        Me.Botones = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.PanelDerecha = New System.Windows.Forms.Panel()
        Me.pNoticias = New System.Windows.Forms.Panel()
        Me.tablaNoticias = New System.Windows.Forms.ListView()
        Me.cNoticia = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.pDescripcion = New System.Windows.Forms.Panel()
        Me.lbDescripcionNoticia = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Imagen = New System.Windows.Forms.PictureBox()
        Me.BarraMenu = New System.Windows.Forms.ToolStrip()
        Me.btnAbrirPanel = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSalir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnCambioUsuario = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.Separador1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnActualizar = New System.Windows.Forms.ToolStripSplitButton()
        Me.ActualizarDatosManualmenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ACtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActualizarImágenesManualmetneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separador2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnConfiguracionCorreos = New System.Windows.Forms.ToolStripButton()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.EventLog1 = New System.Diagnostics.EventLog()
        Me.lbStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.BarraEstado = New System.Windows.Forms.StatusStrip()
        Me.lbOperario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbProgreso = New System.Windows.Forms.ToolStripStatusLabel()
        Me.BarraProgreso = New System.Windows.Forms.ToolStripProgressBar()
        Me.ImagenesGruposMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.tmrCompLicencia = New System.Windows.Forms.Timer(Me.components)
        Me.tmrEstado = New System.Windows.Forms.Timer(Me.components)
        Me.PuertoSerie = New System.IO.Ports.SerialPort(Me.components)
        Me.tmrRecepcionCorreo = New System.Windows.Forms.Timer(Me.components)
        Me.nIRecepcionCorreo = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.AbrirDocumento = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tmrLector = New System.Windows.Forms.Timer(Me.components)
        Me.tmrInactividad = New System.Windows.Forms.Timer(Me.components)
        Me.PanelIzquierda.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Botones.SuspendLayout()
        Me.PanelDerecha.SuspendLayout()
        Me.pNoticias.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pDescripcion.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BarraMenu.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.EventLog1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BarraEstado.SuspendLayout()
        Me.SuspendLayout()
        '
        'Imagenes
        '
        Me.Imagenes.ImageStream = CType(resources.GetObject("Imagenes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Imagenes.TransparentColor = System.Drawing.Color.Transparent
        Me.Imagenes.Images.SetKeyName(0, "play16.png")
        Me.Imagenes.Images.SetKeyName(1, "StopHS.png")
        Me.Imagenes.Images.SetKeyName(2, "bullet_green.png")
        Me.Imagenes.Images.SetKeyName(3, "Copia de StopHS.png")
        Me.Imagenes.Images.SetKeyName(4, "Alert 06.ico")
        Me.Imagenes.Images.SetKeyName(5, "newspaper.png")
        '
        'PanelIzquierda
        '
        Me.PanelIzquierda.Controls.Add(Me.ArbolMenu)
        Me.PanelIzquierda.Controls.Add(Me.Panel2)
        Me.PanelIzquierda.Controls.Add(Me.Botones)
        Me.PanelIzquierda.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelIzquierda.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelIzquierda.Location = New System.Drawing.Point(0, 0)
        Me.PanelIzquierda.Name = "PanelIzquierda"
        Me.PanelIzquierda.Size = New System.Drawing.Size(229, 601)
        Me.PanelIzquierda.TabIndex = 2
        '
        'ArbolMenu
        '
        Me.ArbolMenu.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ArbolMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ArbolMenu.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ArbolMenu.ForeColor = System.Drawing.Color.Navy
        Me.ArbolMenu.HotTracking = True
        Me.ArbolMenu.ImageIndex = 1
        Me.ArbolMenu.ImageList = Me.Imagenes
        Me.ArbolMenu.Location = New System.Drawing.Point(0, 23)
        Me.ArbolMenu.Name = "ArbolMenu"
        Me.ArbolMenu.SelectedImageIndex = 0
        Me.ArbolMenu.Size = New System.Drawing.Size(229, 514)
        Me.ArbolMenu.TabIndex = 5
        Me.ArbolMenu.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SkyBlue
        Me.Panel2.Controls.Add(Me.lbTitulo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(229, 23)
        Me.Panel2.TabIndex = 2
        '
        'lbTitulo
        '
        Me.lbTitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lbTitulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTitulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbTitulo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTitulo.ForeColor = System.Drawing.Color.Navy
        Me.lbTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lbTitulo.Name = "lbTitulo"
        Me.lbTitulo.Size = New System.Drawing.Size(229, 23)
        Me.lbTitulo.TabIndex = 0
        Me.lbTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Botones
        '
        Me.Botones.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Botones.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Botones.GripMargin = New System.Windows.Forms.Padding(0)
        Me.Botones.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Botones.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.Botones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2})
        Me.Botones.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.Botones.Location = New System.Drawing.Point(0, 537)
        Me.Botones.Name = "Botones"
        Me.Botones.Size = New System.Drawing.Size(229, 64)
        Me.Botones.Stretch = True
        Me.Botones.TabIndex = 4
        Me.Botones.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.AutoSize = False
        Me.ToolStripButton1.Checked = True
        Me.ToolStripButton1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripButton1.ForeColor = System.Drawing.Color.Navy
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(227, 28)
        Me.ToolStripButton1.Text = "Datos Generales"
        Me.ToolStripButton1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.CheckOnClick = True
        Me.ToolStripButton2.ForeColor = System.Drawing.Color.Navy
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(227, 28)
        Me.ToolStripButton2.Text = "Articulos"
        '
        'PanelDerecha
        '
        Me.PanelDerecha.Controls.Add(Me.pNoticias)
        Me.PanelDerecha.Controls.Add(Me.Panel3)
        Me.PanelDerecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDerecha.Location = New System.Drawing.Point(229, 25)
        Me.PanelDerecha.Name = "PanelDerecha"
        Me.PanelDerecha.Size = New System.Drawing.Size(959, 601)
        Me.PanelDerecha.TabIndex = 16
        '
        'pNoticias
        '
        Me.pNoticias.Controls.Add(Me.tablaNoticias)
        Me.pNoticias.Controls.Add(Me.Label1)
        Me.pNoticias.Controls.Add(Me.Panel11)
        Me.pNoticias.Controls.Add(Me.Panel10)
        Me.pNoticias.Controls.Add(Me.Panel9)
        Me.pNoticias.Controls.Add(Me.Panel8)
        Me.pNoticias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pNoticias.Location = New System.Drawing.Point(0, 0)
        Me.pNoticias.Name = "pNoticias"
        Me.pNoticias.Size = New System.Drawing.Size(493, 601)
        Me.pNoticias.TabIndex = 29
        Me.pNoticias.Visible = False
        '
        'tablaNoticias
        '
        Me.tablaNoticias.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cNoticia})
        Me.tablaNoticias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tablaNoticias.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tablaNoticias.GridLines = True
        Me.tablaNoticias.LargeImageList = Me.Imagenes
        Me.tablaNoticias.Location = New System.Drawing.Point(8, 47)
        Me.tablaNoticias.MultiSelect = False
        Me.tablaNoticias.Name = "tablaNoticias"
        Me.tablaNoticias.Size = New System.Drawing.Size(475, 544)
        Me.tablaNoticias.TabIndex = 0
        Me.tablaNoticias.UseCompatibleStateImageBehavior = False
        Me.tablaNoticias.View = System.Windows.Forms.View.Tile
        '
        'cNoticia
        '
        Me.cNoticia.Text = "NOTICIA"
        Me.cNoticia.Width = 337
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(475, 37)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "NOTICIAS"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel11.Location = New System.Drawing.Point(483, 10)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(10, 581)
        Me.Panel11.TabIndex = 4
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel10.Location = New System.Drawing.Point(0, 10)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(8, 581)
        Me.Panel10.TabIndex = 3
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel9.Location = New System.Drawing.Point(0, 591)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(493, 10)
        Me.Panel9.TabIndex = 2
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(493, 10)
        Me.Panel8.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.pDescripcion)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(493, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(466, 601)
        Me.Panel3.TabIndex = 26
        '
        'pDescripcion
        '
        Me.pDescripcion.Controls.Add(Me.lbDescripcionNoticia)
        Me.pDescripcion.Controls.Add(Me.Panel7)
        Me.pDescripcion.Controls.Add(Me.Panel5)
        Me.pDescripcion.Controls.Add(Me.Panel4)
        Me.pDescripcion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pDescripcion.Location = New System.Drawing.Point(0, 0)
        Me.pDescripcion.Name = "pDescripcion"
        Me.pDescripcion.Size = New System.Drawing.Size(466, 346)
        Me.pDescripcion.TabIndex = 27
        Me.pDescripcion.Visible = False
        '
        'lbDescripcionNoticia
        '
        Me.lbDescripcionNoticia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbDescripcionNoticia.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDescripcionNoticia.Location = New System.Drawing.Point(0, 10)
        Me.lbDescripcionNoticia.Name = "lbDescripcionNoticia"
        Me.lbDescripcionNoticia.Size = New System.Drawing.Size(458, 326)
        Me.lbDescripcionNoticia.TabIndex = 4
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel7.Location = New System.Drawing.Point(458, 10)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(8, 326)
        Me.Panel7.TabIndex = 3
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 336)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(466, 10)
        Me.Panel5.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(466, 10)
        Me.Panel4.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Imagen)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 346)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(466, 255)
        Me.Panel1.TabIndex = 26
        '
        'Imagen
        '
        Me.Imagen.BackColor = System.Drawing.Color.White
        Me.Imagen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Imagen.Image = CType(resources.GetObject("Imagen.Image"), System.Drawing.Image)
        Me.Imagen.Location = New System.Drawing.Point(0, 0)
        Me.Imagen.Name = "Imagen"
        Me.Imagen.Size = New System.Drawing.Size(466, 255)
        Me.Imagen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Imagen.TabIndex = 25
        Me.Imagen.TabStop = False
        '
        'BarraMenu
        '
        Me.BarraMenu.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.BarraMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAbrirPanel, Me.ToolStripSeparator3, Me.btnSalir, Me.ToolStripSeparator2, Me.btnCambioUsuario, Me.ToolStripButton3, Me.Separador1, Me.btnActualizar, Me.Separador2, Me.btnConfiguracionCorreos})
        Me.BarraMenu.Location = New System.Drawing.Point(0, 0)
        Me.BarraMenu.Name = "BarraMenu"
        Me.BarraMenu.Size = New System.Drawing.Size(1188, 25)
        Me.BarraMenu.TabIndex = 17
        Me.BarraMenu.Text = "toolStrip1"
        '
        'btnAbrirPanel
        '
        Me.btnAbrirPanel.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbrirPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(121, Byte), Integer))
        Me.btnAbrirPanel.Name = "btnAbrirPanel"
        Me.btnAbrirPanel.Size = New System.Drawing.Size(47, 22)
        Me.btnAbrirPanel.Text = "Menú"
        Me.btnAbrirPanel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnAbrirPanel.ToolTipText = "Abrir/Cerrar Menú"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator3.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical90
        '
        'btnSalir
        '
        Me.btnSalir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(23, 22)
        Me.btnSalir.Text = "Salir"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator2.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical90
        '
        'btnCambioUsuario
        '
        Me.btnCambioUsuario.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCambioUsuario.Image = CType(resources.GetObject("btnCambioUsuario.Image"), System.Drawing.Image)
        Me.btnCambioUsuario.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCambioUsuario.Name = "btnCambioUsuario"
        Me.btnCambioUsuario.Size = New System.Drawing.Size(23, 22)
        Me.btnCambioUsuario.ToolTipText = "Cambio de Usuario"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "ToolStripButton3"
        Me.ToolStripButton3.Visible = False
        '
        'Separador1
        '
        Me.Separador1.Name = "Separador1"
        Me.Separador1.Size = New System.Drawing.Size(6, 25)
        Me.Separador1.Visible = False
        '
        'btnActualizar
        '
        Me.btnActualizar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnActualizar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ActualizarDatosManualmenteToolStripMenuItem, Me.ACtToolStripMenuItem, Me.ActualizarImágenesManualmetneToolStripMenuItem})
        Me.btnActualizar.Image = CType(resources.GetObject("btnActualizar.Image"), System.Drawing.Image)
        Me.btnActualizar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnActualizar.Name = "btnActualizar"
        Me.btnActualizar.Size = New System.Drawing.Size(32, 22)
        Me.btnActualizar.Text = "Actualizar Datos"
        Me.btnActualizar.Visible = False
        '
        'ActualizarDatosManualmenteToolStripMenuItem
        '
        Me.ActualizarDatosManualmenteToolStripMenuItem.Name = "ActualizarDatosManualmenteToolStripMenuItem"
        Me.ActualizarDatosManualmenteToolStripMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.ActualizarDatosManualmenteToolStripMenuItem.Text = "Actualizar Datos Manualmente"
        '
        'ACtToolStripMenuItem
        '
        Me.ACtToolStripMenuItem.Name = "ACtToolStripMenuItem"
        Me.ACtToolStripMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.ACtToolStripMenuItem.Text = "Actualizar Dator por Correo"
        '
        'ActualizarImágenesManualmetneToolStripMenuItem
        '
        Me.ActualizarImágenesManualmetneToolStripMenuItem.Name = "ActualizarImágenesManualmetneToolStripMenuItem"
        Me.ActualizarImágenesManualmetneToolStripMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.ActualizarImágenesManualmetneToolStripMenuItem.Text = "Actualizar Imágenes Manualmente"
        '
        'Separador2
        '
        Me.Separador2.Name = "Separador2"
        Me.Separador2.Size = New System.Drawing.Size(6, 25)
        Me.Separador2.Visible = False
        '
        'btnConfiguracionCorreos
        '
        Me.btnConfiguracionCorreos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnConfiguracionCorreos.Image = CType(resources.GetObject("btnConfiguracionCorreos.Image"), System.Drawing.Image)
        Me.btnConfiguracionCorreos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnConfiguracionCorreos.Name = "btnConfiguracionCorreos"
        Me.btnConfiguracionCorreos.Size = New System.Drawing.Size(23, 22)
        Me.btnConfiguracionCorreos.Text = "Configuracion Mail"
        Me.btnConfiguracionCorreos.Visible = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Left
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 25)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.PanelIzquierda)
        Me.SplitContainer1.Panel2Collapsed = True
        Me.SplitContainer1.Panel2MinSize = 0
        Me.SplitContainer1.Size = New System.Drawing.Size(229, 601)
        Me.SplitContainer1.SplitterDistance = 185
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 19
        '
        'EventLog1
        '
        Me.EventLog1.SynchronizingObject = Me
        '
        'lbStatus
        '
        Me.lbStatus.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbStatus.ForeColor = System.Drawing.Color.Navy
        Me.lbStatus.Name = "lbStatus"
        Me.lbStatus.Size = New System.Drawing.Size(115, 17)
        Me.lbStatus.Text = "Gestión Comercial"
        '
        'BarraEstado
        '
        Me.BarraEstado.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.BarraEstado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarraEstado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbStatus, Me.lbOperario, Me.lbProgreso, Me.BarraProgreso})
        Me.BarraEstado.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.BarraEstado.Location = New System.Drawing.Point(0, 626)
        Me.BarraEstado.Name = "BarraEstado"
        Me.BarraEstado.Padding = New System.Windows.Forms.Padding(1, 0, 16, 0)
        Me.BarraEstado.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.BarraEstado.Size = New System.Drawing.Size(1188, 22)
        Me.BarraEstado.TabIndex = 18
        Me.BarraEstado.Text = "StatusStrip1"
        '
        'lbOperario
        '
        Me.lbOperario.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOperario.Name = "lbOperario"
        Me.lbOperario.Size = New System.Drawing.Size(0, 17)
        '
        'lbProgreso
        '
        Me.lbProgreso.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProgreso.ForeColor = System.Drawing.Color.Navy
        Me.lbProgreso.Name = "lbProgreso"
        Me.lbProgreso.Size = New System.Drawing.Size(62, 17)
        Me.lbProgreso.Text = "Progreso"
        Me.lbProgreso.Visible = False
        '
        'BarraProgreso
        '
        Me.BarraProgreso.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarraProgreso.Name = "BarraProgreso"
        Me.BarraProgreso.Size = New System.Drawing.Size(100, 16)
        Me.BarraProgreso.Visible = False
        '
        'ImagenesGruposMenu
        '
        Me.ImagenesGruposMenu.ImageStream = CType(resources.GetObject("ImagenesGruposMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImagenesGruposMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.ImagenesGruposMenu.Images.SetKeyName(0, "Other 67.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(1, "Folder 068.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(2, "P&F 20.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(3, "CP 30.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(4, "Folder 064.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(5, "Folder 020.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(6, "Tray 12.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(7, "Tray 36.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(8, "Tray 37.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(9, "money_euro.png")
        Me.ImagenesGruposMenu.Images.SetKeyName(10, "table_edit.png")
        Me.ImagenesGruposMenu.Images.SetKeyName(11, "chart_bar.png")
        Me.ImagenesGruposMenu.Images.SetKeyName(12, "group.png")
        Me.ImagenesGruposMenu.Images.SetKeyName(13, "user_suit.png")
        Me.ImagenesGruposMenu.Images.SetKeyName(14, "report_edit.png")
        Me.ImagenesGruposMenu.Images.SetKeyName(15, "218.ICO")
        Me.ImagenesGruposMenu.Images.SetKeyName(16, "Contaplw.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(17, "document-save.png")
        Me.ImagenesGruposMenu.Images.SetKeyName(18, "preferences-system.png")
        Me.ImagenesGruposMenu.Images.SetKeyName(19, "Mobile Device PDA.png")
        Me.ImagenesGruposMenu.Images.SetKeyName(20, "Display 19.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(21, "server_go.png")
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(229, 25)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 601)
        Me.Splitter1.TabIndex = 23
        Me.Splitter1.TabStop = False
        '
        'tmrCompLicencia
        '
        Me.tmrCompLicencia.Interval = 600000
        '
        'tmrEstado
        '
        Me.tmrEstado.Interval = 1000
        '
        'PuertoSerie
        '
        '
        'tmrRecepcionCorreo
        '
        Me.tmrRecepcionCorreo.Interval = 1000
        '
        'nIRecepcionCorreo
        '
        Me.nIRecepcionCorreo.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.nIRecepcionCorreo.BalloonTipText = "Se han recibido pedidos desde PDA's remotas. Pulse aquí para importarlos ahora"
        Me.nIRecepcionCorreo.BalloonTipTitle = "Recepción de Pedidos desde PDA"
        Me.nIRecepcionCorreo.Icon = CType(resources.GetObject("nIRecepcionCorreo.Icon"), System.Drawing.Icon)
        Me.nIRecepcionCorreo.Text = "Gestión Comercial - Recepción Pedidos PDA"
        '
        'AbrirDocumento
        '
        Me.AbrirDocumento.FileName = "Documento"
        '
        'TabControl1
        '
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(232, 25)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(6, 4)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(956, 23)
        Me.TabControl1.TabIndex = 21
        '
        'tmrLector
        '
        Me.tmrLector.Interval = 2000
        '
        'tmrInactividad
        '
        Me.tmrInactividad.Interval = 1000
        '
        'frmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1188, 648)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.PanelDerecha)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.BarraEstado)
        Me.Controls.Add(Me.BarraMenu)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.Name = "frmPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestión Comercial"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelIzquierda.ResumeLayout(False)
        Me.PanelIzquierda.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Botones.ResumeLayout(False)
        Me.Botones.PerformLayout()
        Me.PanelDerecha.ResumeLayout(False)
        Me.pNoticias.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.pDescripcion.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BarraMenu.ResumeLayout(False)
        Me.BarraMenu.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.EventLog1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BarraEstado.ResumeLayout(False)
        Me.BarraEstado.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents PanelIzquierda As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbTitulo As System.Windows.Forms.Label
    Friend WithEvents PanelDerecha As System.Windows.Forms.Panel
    Private WithEvents BarraMenu As System.Windows.Forms.ToolStrip
    Friend WithEvents btnSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnCambioUsuario As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnAbrirPanel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents EventLog1 As System.Diagnostics.EventLog
    Friend WithEvents BarraEstado As System.Windows.Forms.StatusStrip
    Friend WithEvents lbStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbOperario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Botones As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ImagenesGruposMenu As System.Windows.Forms.ImageList
    Friend WithEvents ArbolMenu As System.Windows.Forms.TreeView
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents tmrCompLicencia As System.Windows.Forms.Timer
    Friend WithEvents tmrEstado As System.Windows.Forms.Timer
    Friend WithEvents lbProgreso As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BarraProgreso As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents PuertoSerie As System.IO.Ports.SerialPort
    Friend WithEvents tmrRecepcionCorreo As System.Windows.Forms.Timer
    Friend WithEvents nIRecepcionCorreo As System.Windows.Forms.NotifyIcon
    Friend WithEvents btnConfiguracionCorreos As System.Windows.Forms.ToolStripButton
    Friend WithEvents Separador1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Separador2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AbrirDocumento As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Imagen As System.Windows.Forms.PictureBox
    Friend WithEvents pDescripcion As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pNoticias As System.Windows.Forms.Panel
    Friend WithEvents tablaNoticias As System.Windows.Forms.ListView
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents cNoticia As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents lbDescripcionNoticia As System.Windows.Forms.Label
    Friend WithEvents btnActualizar As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ActualizarDatosManualmenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ACtToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActualizarImágenesManualmetneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tmrLector As System.Windows.Forms.Timer
    Friend WithEvents tmrInactividad As System.Windows.Forms.Timer


End Class
