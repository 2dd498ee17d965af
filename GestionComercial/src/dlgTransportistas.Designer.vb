<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgTransportistas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgTransportistas))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.Datos = New System.Windows.Forms.GroupBox()
        Me.cbTipoCalculo = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtObservaciones = New System.Windows.Forms.TextBox()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtDescripcion = New System.Windows.Forms.TextBox()
        Me.Tabla1 = New System.Windows.Forms.GroupBox()
        Me.Tabla = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Lista = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbTiposBultos = New System.Windows.Forms.GroupBox()
        Me.dgTipos = New System.Windows.Forms.DataGridView()
        Me.cTipoBulto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chMaximo = New System.Windows.Forms.CheckBox()
        Me.chMinimo = New System.Windows.Forms.CheckBox()
        Me.gbTipoT = New System.Windows.Forms.GroupBox()
        Me.rbTiposBultos = New System.Windows.Forms.RadioButton()
        Me.chKg = New System.Windows.Forms.RadioButton()
        Me.chBultos = New System.Windows.Forms.RadioButton()
        Me.chMetros = New System.Windows.Forms.RadioButton()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cbTipoEtiquetado = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Datos.SuspendLayout()
        Me.Tabla1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.Lista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbTiposBultos.SuspendLayout()
        CType(Me.dgTipos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbTipoT.SuspendLayout()
        Me.SuspendLayout()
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
        '
        'Datos
        '
        Me.Datos.Controls.Add(Me.cbTipoEtiquetado)
        Me.Datos.Controls.Add(Me.Label2)
        Me.Datos.Controls.Add(Me.cbTipoCalculo)
        Me.Datos.Controls.Add(Me.Label1)
        Me.Datos.Controls.Add(Me.Label3)
        Me.Datos.Controls.Add(Me.txtObservaciones)
        Me.Datos.Controls.Add(Me.txtCodigo)
        Me.Datos.Controls.Add(Me.Label19)
        Me.Datos.Controls.Add(Me.Label18)
        Me.Datos.Controls.Add(Me.txtDescripcion)
        Me.Datos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Datos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datos.Location = New System.Drawing.Point(3, 3)
        Me.Datos.Name = "Datos"
        Me.Datos.Size = New System.Drawing.Size(571, 171)
        Me.Datos.TabIndex = 2
        Me.Datos.TabStop = False
        Me.Datos.Text = "Datos del  transportista"
        '
        'cbTipoCalculo
        '
        Me.cbTipoCalculo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoCalculo.FormattingEnabled = True
        Me.cbTipoCalculo.Items.AddRange(New Object() {"Fijo", "Proporcional"})
        Me.cbTipoCalculo.Location = New System.Drawing.Point(133, 118)
        Me.cbTipoCalculo.Name = "cbTipoCalculo"
        Me.cbTipoCalculo.Size = New System.Drawing.Size(141, 21)
        Me.cbTipoCalculo.TabIndex = 107
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(23, 121)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 13)
        Me.Label1.TabIndex = 106
        Me.Label1.Text = "Tipo de Calculo :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(27, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 13)
        Me.Label3.TabIndex = 105
        Me.Label3.Text = "Observaciones :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Location = New System.Drawing.Point(133, 69)
        Me.txtObservaciones.MaxLength = 400
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(409, 45)
        Me.txtObservaciones.TabIndex = 104
        '
        'txtCodigo
        '
        Me.txtCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(133, 20)
        Me.txtCodigo.MaxLength = 2
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(26, 21)
        Me.txtCodigo.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(71, 23)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(56, 13)
        Me.Label19.TabIndex = 98
        Me.Label19.Text = "Código :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(66, 47)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(61, 13)
        Me.Label18.TabIndex = 91
        Me.Label18.Text = "Nombre :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescripcion
        '
        Me.txtDescripcion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcion.Location = New System.Drawing.Point(133, 44)
        Me.txtDescripcion.MaxLength = 100
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Size = New System.Drawing.Size(409, 21)
        Me.txtDescripcion.TabIndex = 1
        '
        'Tabla1
        '
        Me.Tabla1.Controls.Add(Me.Tabla)
        Me.Tabla1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Tabla1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla1.Location = New System.Drawing.Point(3, 174)
        Me.Tabla1.Name = "Tabla1"
        Me.Tabla1.Size = New System.Drawing.Size(571, 262)
        Me.Tabla1.TabIndex = 5
        Me.Tabla1.TabStop = False
        Me.Tabla1.Text = "Listado de Transportistas"
        '
        'Tabla
        '
        Me.Tabla.BackColor = System.Drawing.Color.White
        Me.Tabla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla.FullRowSelect = True
        Me.Tabla.GridLines = True
        Me.Tabla.HideSelection = False
        Me.Tabla.Location = New System.Drawing.Point(3, 17)
        Me.Tabla.MultiSelect = False
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(565, 242)
        Me.Tabla.TabIndex = 4
        Me.Tabla.UseCompatibleStateImageBehavior = False
        Me.Tabla.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ">"
        Me.ColumnHeader1.Width = 67
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Nombre"
        Me.ColumnHeader2.Width = 350
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar, Me.btnEliminar, Me.ToolStripSeparator2, Me.btnBuscar})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(585, 25)
        Me.ToolStrip1.TabIndex = 6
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
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 25)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(585, 465)
        Me.TabControl1.TabIndex = 7
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Datos)
        Me.TabPage1.Controls.Add(Me.Tabla1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(577, 439)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Datos Basicos"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Lista)
        Me.TabPage2.Controls.Add(Me.gbTiposBultos)
        Me.TabPage2.Controls.Add(Me.chMaximo)
        Me.TabPage2.Controls.Add(Me.chMinimo)
        Me.TabPage2.Controls.Add(Me.gbTipoT)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(475, 439)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Baremos"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Lista
        '
        Me.Lista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Lista.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1})
        Me.Lista.Dock = System.Windows.Forms.DockStyle.Left
        Me.Lista.Location = New System.Drawing.Point(3, 3)
        Me.Lista.Name = "Lista"
        Me.Lista.RowHeadersWidth = 20
        Me.Lista.Size = New System.Drawing.Size(123, 433)
        Me.Lista.TabIndex = 8
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "Baremo"
        Me.DataGridViewTextBoxColumn1.MaxInputLength = 0
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'gbTiposBultos
        '
        Me.gbTiposBultos.Controls.Add(Me.dgTipos)
        Me.gbTiposBultos.Location = New System.Drawing.Point(361, 81)
        Me.gbTiposBultos.Name = "gbTiposBultos"
        Me.gbTiposBultos.Size = New System.Drawing.Size(105, 293)
        Me.gbTiposBultos.TabIndex = 22
        Me.gbTiposBultos.TabStop = False
        Me.gbTiposBultos.Text = "Tipos Bultos"
        Me.gbTiposBultos.Visible = False
        '
        'dgTipos
        '
        Me.dgTipos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTipos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cTipoBulto})
        Me.dgTipos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgTipos.Location = New System.Drawing.Point(3, 17)
        Me.dgTipos.Name = "dgTipos"
        Me.dgTipos.RowHeadersWidth = 20
        Me.dgTipos.Size = New System.Drawing.Size(99, 273)
        Me.dgTipos.TabIndex = 0
        '
        'cTipoBulto
        '
        Me.cTipoBulto.Frozen = True
        Me.cTipoBulto.HeaderText = "Tipo"
        Me.cTipoBulto.MaxInputLength = 1
        Me.cTipoBulto.Name = "cTipoBulto"
        Me.cTipoBulto.Width = 60
        '
        'chMaximo
        '
        Me.chMaximo.AutoSize = True
        Me.chMaximo.Location = New System.Drawing.Point(132, 104)
        Me.chMaximo.Name = "chMaximo"
        Me.chMaximo.Size = New System.Drawing.Size(223, 17)
        Me.chMaximo.TabIndex = 21
        Me.chMaximo.Text = "Transportista con baremo máximo"
        Me.chMaximo.UseVisualStyleBackColor = True
        '
        'chMinimo
        '
        Me.chMinimo.AutoSize = True
        Me.chMinimo.Location = New System.Drawing.Point(132, 81)
        Me.chMinimo.Name = "chMinimo"
        Me.chMinimo.Size = New System.Drawing.Size(219, 17)
        Me.chMinimo.TabIndex = 0
        Me.chMinimo.Text = "Transportista con baremo mínimo"
        Me.chMinimo.UseVisualStyleBackColor = True
        '
        'gbTipoT
        '
        Me.gbTipoT.Controls.Add(Me.rbTiposBultos)
        Me.gbTipoT.Controls.Add(Me.chKg)
        Me.gbTipoT.Controls.Add(Me.chBultos)
        Me.gbTipoT.Controls.Add(Me.chMetros)
        Me.gbTipoT.Location = New System.Drawing.Point(174, 6)
        Me.gbTipoT.Name = "gbTipoT"
        Me.gbTipoT.Size = New System.Drawing.Size(293, 69)
        Me.gbTipoT.TabIndex = 19
        Me.gbTipoT.TabStop = False
        Me.gbTipoT.Text = "Tipo Tarificación"
        '
        'rbTiposBultos
        '
        Me.rbTiposBultos.AutoSize = True
        Me.rbTiposBultos.Location = New System.Drawing.Point(22, 41)
        Me.rbTiposBultos.Name = "rbTiposBultos"
        Me.rbTiposBultos.Size = New System.Drawing.Size(112, 17)
        Me.rbTiposBultos.TabIndex = 22
        Me.rbTiposBultos.TabStop = True
        Me.rbTiposBultos.Text = "Tipos de Bultos"
        Me.rbTiposBultos.UseVisualStyleBackColor = True
        '
        'chKg
        '
        Me.chKg.AutoSize = True
        Me.chKg.Location = New System.Drawing.Point(213, 18)
        Me.chKg.Name = "chKg"
        Me.chKg.Size = New System.Drawing.Size(46, 17)
        Me.chKg.TabIndex = 21
        Me.chKg.TabStop = True
        Me.chKg.Text = "Kgs"
        Me.chKg.UseVisualStyleBackColor = True
        '
        'chBultos
        '
        Me.chBultos.AutoSize = True
        Me.chBultos.Location = New System.Drawing.Point(123, 18)
        Me.chBultos.Name = "chBultos"
        Me.chBultos.Size = New System.Drawing.Size(60, 17)
        Me.chBultos.TabIndex = 20
        Me.chBultos.TabStop = True
        Me.chBultos.Text = "Bultos"
        Me.chBultos.UseVisualStyleBackColor = True
        '
        'chMetros
        '
        Me.chMetros.AutoSize = True
        Me.chMetros.Checked = True
        Me.chMetros.Location = New System.Drawing.Point(22, 18)
        Me.chMetros.Name = "chMetros"
        Me.chMetros.Size = New System.Drawing.Size(83, 17)
        Me.chMetros.TabIndex = 19
        Me.chMetros.TabStop = True
        Me.chMetros.Text = "Metros ^3"
        Me.chMetros.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn2.MaxInputLength = 1
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 60
        '
        'cbTipoEtiquetado
        '
        Me.cbTipoEtiquetado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoEtiquetado.FormattingEnabled = True
        Me.cbTipoEtiquetado.Items.AddRange(New Object() {"Fijo", "Proporcional"})
        Me.cbTipoEtiquetado.Location = New System.Drawing.Point(133, 143)
        Me.cbTipoEtiquetado.Name = "cbTipoEtiquetado"
        Me.cbTipoEtiquetado.Size = New System.Drawing.Size(253, 21)
        Me.cbTipoEtiquetado.TabIndex = 109
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 146)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(118, 13)
        Me.Label2.TabIndex = 108
        Me.Label2.Text = "Tipo de Etiquetado:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dlgTransportistas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(585, 490)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgTransportistas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transportistas"
        Me.Datos.ResumeLayout(False)
        Me.Datos.PerformLayout()
        Me.Tabla1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.Lista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbTiposBultos.ResumeLayout(False)
        CType(Me.dgTipos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbTipoT.ResumeLayout(False)
        Me.gbTipoT.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents Datos As System.Windows.Forms.GroupBox
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents Tabla1 As System.Windows.Forms.GroupBox
    Friend WithEvents Tabla As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents gbTipoT As System.Windows.Forms.GroupBox
    Friend WithEvents cbTipoCalculo As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chKg As System.Windows.Forms.RadioButton
    Friend WithEvents chBultos As System.Windows.Forms.RadioButton
    Friend WithEvents chMetros As System.Windows.Forms.RadioButton
    Friend WithEvents chMinimo As System.Windows.Forms.CheckBox
    Friend WithEvents chMaximo As System.Windows.Forms.CheckBox
    Friend WithEvents rbTiposBultos As System.Windows.Forms.RadioButton
    Friend WithEvents gbTiposBultos As System.Windows.Forms.GroupBox
    Friend WithEvents dgTipos As System.Windows.Forms.DataGridView
    Friend WithEvents cTipoBulto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lista As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbTipoEtiquetado As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
