<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgZonas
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgZonas))
        Me.Arbol = New System.Windows.Forms.TreeView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.gbTransportista = New System.Windows.Forms.GroupBox()
        Me.btnBuscarTransportista = New System.Windows.Forms.Button()
        Me.btnTransportistas = New System.Windows.Forms.Button()
        Me.txtNTransportista = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbTransportista = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pPoblaciones = New System.Windows.Forms.Panel()
        Me.btnSeleccionar = New System.Windows.Forms.Button()
        Me.Barra = New System.Windows.Forms.ProgressBar()
        Me.pZonas = New System.Windows.Forms.Panel()
        Me.TablaZonas = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.pZona = New System.Windows.Forms.Panel()
        Me.chResto = New System.Windows.Forms.CheckBox()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtDescripcion = New System.Windows.Forms.TextBox()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton()
        Me.btnModificar = New System.Windows.Forms.ToolStripButton()
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton()
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton()
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnCopiar = New System.Windows.Forms.ToolStripButton()
        Me.btnPegar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1.SuspendLayout()
        Me.gbTransportista.SuspendLayout()
        Me.pPoblaciones.SuspendLayout()
        Me.pZonas.SuspendLayout()
        Me.pZona.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Arbol
        '
        Me.Arbol.CheckBoxes = True
        Me.Arbol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Arbol.FullRowSelect = True
        Me.Arbol.Indent = 22
        Me.Arbol.ItemHeight = 18
        Me.Arbol.Location = New System.Drawing.Point(0, 40)
        Me.Arbol.Name = "Arbol"
        Me.Arbol.ShowNodeToolTips = True
        Me.Arbol.Size = New System.Drawing.Size(438, 410)
        Me.Arbol.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.btnCopiar, Me.btnPegar})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(794, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(23, 22)
        Me.btnCerrar.ToolTipText = "Cerrar Ventana"
        '
        'Imagenes
        '
        Me.Imagenes.ImageStream = CType(resources.GetObject("Imagenes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Imagenes.TransparentColor = System.Drawing.Color.Transparent
        Me.Imagenes.Images.SetKeyName(0, "")
        Me.Imagenes.Images.SetKeyName(1, "")
        Me.Imagenes.Images.SetKeyName(2, "")
        Me.Imagenes.Images.SetKeyName(3, "")
        Me.Imagenes.Images.SetKeyName(4, "")
        Me.Imagenes.Images.SetKeyName(5, "")
        Me.Imagenes.Images.SetKeyName(6, "")
        Me.Imagenes.Images.SetKeyName(7, "")
        Me.Imagenes.Images.SetKeyName(8, "")
        Me.Imagenes.Images.SetKeyName(9, "")
        Me.Imagenes.Images.SetKeyName(10, "")
        Me.Imagenes.Images.SetKeyName(11, "")
        Me.Imagenes.Images.SetKeyName(12, "")
        Me.Imagenes.Images.SetKeyName(13, "")
        Me.Imagenes.Images.SetKeyName(14, "")
        Me.Imagenes.Images.SetKeyName(15, "")
        Me.Imagenes.Images.SetKeyName(16, "")
        Me.Imagenes.Images.SetKeyName(17, "")
        Me.Imagenes.Images.SetKeyName(18, "")
        Me.Imagenes.Images.SetKeyName(19, "")
        Me.Imagenes.Images.SetKeyName(20, "")
        Me.Imagenes.Images.SetKeyName(21, "")
        Me.Imagenes.Images.SetKeyName(22, "")
        Me.Imagenes.Images.SetKeyName(23, "")
        Me.Imagenes.Images.SetKeyName(24, "")
        Me.Imagenes.Images.SetKeyName(25, "")
        Me.Imagenes.Images.SetKeyName(26, "")
        Me.Imagenes.Images.SetKeyName(27, "")
        Me.Imagenes.Images.SetKeyName(28, "")
        Me.Imagenes.Images.SetKeyName(29, "")
        Me.Imagenes.Images.SetKeyName(30, "")
        Me.Imagenes.Images.SetKeyName(31, "")
        Me.Imagenes.Images.SetKeyName(32, "")
        Me.Imagenes.Images.SetKeyName(33, "")
        Me.Imagenes.Images.SetKeyName(34, "")
        Me.Imagenes.Images.SetKeyName(35, "")
        Me.Imagenes.Images.SetKeyName(36, "")
        Me.Imagenes.Images.SetKeyName(37, "")
        Me.Imagenes.Images.SetKeyName(38, "")
        Me.Imagenes.Images.SetKeyName(39, "")
        Me.Imagenes.Images.SetKeyName(40, "")
        Me.Imagenes.Images.SetKeyName(41, "")
        Me.Imagenes.Images.SetKeyName(42, "")
        Me.Imagenes.Images.SetKeyName(43, "")
        Me.Imagenes.Images.SetKeyName(44, "")
        Me.Imagenes.Images.SetKeyName(45, "")
        Me.Imagenes.Images.SetKeyName(46, "")
        Me.Imagenes.Images.SetKeyName(47, "")
        Me.Imagenes.Images.SetKeyName(48, "")
        Me.Imagenes.Images.SetKeyName(49, "")
        Me.Imagenes.Images.SetKeyName(50, "")
        Me.Imagenes.Images.SetKeyName(51, "")
        Me.Imagenes.Images.SetKeyName(52, "")
        Me.Imagenes.Images.SetKeyName(53, "")
        Me.Imagenes.Images.SetKeyName(54, "")
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'gbTransportista
        '
        Me.gbTransportista.Controls.Add(Me.btnBuscarTransportista)
        Me.gbTransportista.Controls.Add(Me.btnTransportistas)
        Me.gbTransportista.Controls.Add(Me.txtNTransportista)
        Me.gbTransportista.Controls.Add(Me.Label8)
        Me.gbTransportista.Controls.Add(Me.lbTransportista)
        Me.gbTransportista.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbTransportista.Location = New System.Drawing.Point(0, 25)
        Me.gbTransportista.Name = "gbTransportista"
        Me.gbTransportista.Size = New System.Drawing.Size(794, 47)
        Me.gbTransportista.TabIndex = 2
        Me.gbTransportista.TabStop = False
        '
        'btnBuscarTransportista
        '
        Me.btnBuscarTransportista.BackColor = System.Drawing.Color.White
        Me.btnBuscarTransportista.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarTransportista.Image = CType(resources.GetObject("btnBuscarTransportista.Image"), System.Drawing.Image)
        Me.btnBuscarTransportista.Location = New System.Drawing.Point(622, 17)
        Me.btnBuscarTransportista.Name = "btnBuscarTransportista"
        Me.btnBuscarTransportista.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarTransportista.TabIndex = 163
        Me.btnBuscarTransportista.UseVisualStyleBackColor = False
        '
        'btnTransportistas
        '
        Me.btnTransportistas.BackColor = System.Drawing.Color.White
        Me.btnTransportistas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTransportistas.Image = CType(resources.GetObject("btnTransportistas.Image"), System.Drawing.Image)
        Me.btnTransportistas.Location = New System.Drawing.Point(655, 17)
        Me.btnTransportistas.Name = "btnTransportistas"
        Me.btnTransportistas.Size = New System.Drawing.Size(27, 21)
        Me.btnTransportistas.TabIndex = 162
        Me.btnTransportistas.TabStop = False
        Me.btnTransportistas.UseVisualStyleBackColor = False
        '
        'txtNTransportista
        '
        Me.txtNTransportista.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNTransportista.Location = New System.Drawing.Point(115, 17)
        Me.txtNTransportista.MaxLength = 5
        Me.txtNTransportista.Name = "txtNTransportista"
        Me.txtNTransportista.Size = New System.Drawing.Size(28, 21)
        Me.txtNTransportista.TabIndex = 159
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(15, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 15)
        Me.Label8.TabIndex = 161
        Me.Label8.Text = "Transportista :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTransportista
        '
        Me.lbTransportista.BackColor = System.Drawing.SystemColors.Info
        Me.lbTransportista.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTransportista.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTransportista.Location = New System.Drawing.Point(149, 17)
        Me.lbTransportista.Name = "lbTransportista"
        Me.lbTransportista.Size = New System.Drawing.Size(467, 21)
        Me.lbTransportista.TabIndex = 160
        Me.lbTransportista.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.LightBlue
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(438, 40)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "POBLACIONES DE LA ZONA"
        '
        'pPoblaciones
        '
        Me.pPoblaciones.Controls.Add(Me.btnSeleccionar)
        Me.pPoblaciones.Controls.Add(Me.Arbol)
        Me.pPoblaciones.Controls.Add(Me.Barra)
        Me.pPoblaciones.Controls.Add(Me.Label1)
        Me.pPoblaciones.Dock = System.Windows.Forms.DockStyle.Right
        Me.pPoblaciones.Location = New System.Drawing.Point(356, 72)
        Me.pPoblaciones.Name = "pPoblaciones"
        Me.pPoblaciones.Size = New System.Drawing.Size(438, 473)
        Me.pPoblaciones.TabIndex = 4
        '
        'btnSeleccionar
        '
        Me.btnSeleccionar.Location = New System.Drawing.Point(262, 17)
        Me.btnSeleccionar.Name = "btnSeleccionar"
        Me.btnSeleccionar.Size = New System.Drawing.Size(164, 22)
        Me.btnSeleccionar.TabIndex = 5
        Me.btnSeleccionar.Text = "Seleccionar Subárbol"
        Me.btnSeleccionar.UseVisualStyleBackColor = True
        '
        'Barra
        '
        Me.Barra.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Barra.Location = New System.Drawing.Point(0, 450)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(438, 23)
        Me.Barra.TabIndex = 4
        '
        'pZonas
        '
        Me.pZonas.Controls.Add(Me.TablaZonas)
        Me.pZonas.Controls.Add(Me.pZona)
        Me.pZonas.Controls.Add(Me.ToolStrip2)
        Me.pZonas.Controls.Add(Me.Label2)
        Me.pZonas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pZonas.Location = New System.Drawing.Point(0, 72)
        Me.pZonas.Name = "pZonas"
        Me.pZonas.Size = New System.Drawing.Size(356, 473)
        Me.pZonas.TabIndex = 5
        '
        'TablaZonas
        '
        Me.TablaZonas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.TablaZonas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaZonas.FullRowSelect = True
        Me.TablaZonas.GridLines = True
        Me.TablaZonas.Location = New System.Drawing.Point(0, 143)
        Me.TablaZonas.Name = "TablaZonas"
        Me.TablaZonas.Size = New System.Drawing.Size(356, 330)
        Me.TablaZonas.TabIndex = 5
        Me.TablaZonas.UseCompatibleStateImageBehavior = False
        Me.TablaZonas.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ">"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Zona"
        Me.ColumnHeader2.Width = 270
        '
        'pZona
        '
        Me.pZona.Controls.Add(Me.chResto)
        Me.pZona.Controls.Add(Me.txtCodigo)
        Me.pZona.Controls.Add(Me.Label19)
        Me.pZona.Controls.Add(Me.Label18)
        Me.pZona.Controls.Add(Me.txtDescripcion)
        Me.pZona.Dock = System.Windows.Forms.DockStyle.Top
        Me.pZona.Location = New System.Drawing.Point(0, 55)
        Me.pZona.Name = "pZona"
        Me.pZona.Size = New System.Drawing.Size(356, 88)
        Me.pZona.TabIndex = 6
        '
        'chResto
        '
        Me.chResto.AutoSize = True
        Me.chResto.Location = New System.Drawing.Point(81, 63)
        Me.chResto.Name = "chResto"
        Me.chResto.Size = New System.Drawing.Size(58, 17)
        Me.chResto.TabIndex = 103
        Me.chResto.Text = "Resto"
        Me.chResto.UseVisualStyleBackColor = True
        '
        'txtCodigo
        '
        Me.txtCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(81, 9)
        Me.txtCodigo.MaxLength = 2
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(26, 21)
        Me.txtCodigo.TabIndex = 99
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(10, 11)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(65, 15)
        Me.Label19.TabIndex = 102
        Me.Label19.Text = "Código :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(4, 34)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(71, 15)
        Me.Label18.TabIndex = 101
        Me.Label18.Text = "Nombre :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescripcion
        '
        Me.txtDescripcion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcion.Location = New System.Drawing.Point(81, 34)
        Me.txtDescripcion.MaxLength = 100
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Size = New System.Drawing.Size(246, 21)
        Me.txtDescripcion.TabIndex = 100
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar, Me.btnEliminar, Me.ToolStripSeparator2})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 30)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(356, 25)
        Me.ToolStrip2.TabIndex = 2
        Me.ToolStrip2.Text = "ToolStrip2"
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
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Coral
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(356, 30)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "ZONAS"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCopiar
        '
        Me.btnCopiar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCopiar.Image = CType(resources.GetObject("btnCopiar.Image"), System.Drawing.Image)
        Me.btnCopiar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCopiar.Name = "btnCopiar"
        Me.btnCopiar.Size = New System.Drawing.Size(23, 22)
        Me.btnCopiar.ToolTipText = "Copiar Zona"
        '
        'btnPegar
        '
        Me.btnPegar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPegar.Image = CType(resources.GetObject("btnPegar.Image"), System.Drawing.Image)
        Me.btnPegar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPegar.Name = "btnPegar"
        Me.btnPegar.Size = New System.Drawing.Size(23, 22)
        Me.btnPegar.ToolTipText = "Pegar Zona"
        '
        'dlgZonas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(794, 545)
        Me.ControlBox = False
        Me.Controls.Add(Me.pZonas)
        Me.Controls.Add(Me.pPoblaciones)
        Me.Controls.Add(Me.gbTransportista)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "dlgZonas"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Zonas"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.gbTransportista.ResumeLayout(False)
        Me.gbTransportista.PerformLayout()
        Me.pPoblaciones.ResumeLayout(False)
        Me.pZonas.ResumeLayout(False)
        Me.pZonas.PerformLayout()
        Me.pZona.ResumeLayout(False)
        Me.pZona.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Arbol As System.Windows.Forms.TreeView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents gbTransportista As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pPoblaciones As System.Windows.Forms.Panel
    Friend WithEvents pZonas As System.Windows.Forms.Panel
    Friend WithEvents btnBuscarTransportista As System.Windows.Forms.Button
    Friend WithEvents btnTransportistas As System.Windows.Forms.Button
    Friend WithEvents txtNTransportista As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbTransportista As System.Windows.Forms.Label
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TablaZonas As System.Windows.Forms.ListView
    Friend WithEvents pZona As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Barra As System.Windows.Forms.ProgressBar
    Friend WithEvents chResto As System.Windows.Forms.CheckBox
    Friend WithEvents btnSeleccionar As System.Windows.Forms.Button
    Friend WithEvents btnCopiar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPegar As System.Windows.Forms.ToolStripButton
End Class
