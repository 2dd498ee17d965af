<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgBuscadorArticulosVisual
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents chkTodos As System.Windows.Forms.CheckBox
    Friend WithEvents lbRegistros As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtReferencia As System.Windows.Forms.TextBox
    Friend WithEvents ckFamilia As System.Windows.Forms.CheckBox
    Friend WithEvents ckCategoria As System.Windows.Forms.CheckBox
    Friend WithEvents PanelCategoria As System.Windows.Forms.Panel
    Friend WithEvents lbRefCategoria As System.Windows.Forms.Label
    Friend WithEvents lbCategoria As System.Windows.Forms.Label
    Friend WithEvents btnBuscarCategoria As System.Windows.Forms.Button
    Friend WithEvents PanelFamilia As System.Windows.Forms.Panel
    Friend WithEvents lbRefFamilia As System.Windows.Forms.Label
    Friend WithEvents lbFamilia As System.Windows.Forms.Label
    Friend WithEvents btnBuscarFamilia As System.Windows.Forms.Button
    Friend WithEvents ckSubfamilia As System.Windows.Forms.CheckBox
    Friend WithEvents lbRefSubfamilia As System.Windows.Forms.Label
    Friend WithEvents lbSubfamilia As System.Windows.Forms.Label
    Friend WithEvents btnBuscarSubfamilia As System.Windows.Forms.Button
    Friend WithEvents PanelSubfamilia As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtReferenciaProveedor As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtReferenciaCliente As System.Windows.Forms.TextBox
    Friend WithEvents Tabla As System.Windows.Forms.ListView
    Friend WithEvents cPie As System.Windows.Forms.ColumnHeader
    Friend WithEvents imgSecciones As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents dgTallasColores As System.Windows.Forms.DataGridView
    Friend WithEvents cTallas As System.Windows.Forms.ColumnHeader
    Friend WithEvents cGrupoTallas As System.Windows.Forms.ColumnHeader
    Friend WithEvents cGrupoColores As System.Windows.Forms.ColumnHeader
    Friend WithEvents cNArticulo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbFamilia1 As System.Windows.Forms.Label
    Friend WithEvents lbCategoria1 As System.Windows.Forms.Label
    Friend WithEvents lbNombre As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbAgrupar As System.Windows.Forms.ComboBox
    Friend WithEvents btnVerImagenes As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbPrecioTotal As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lbCantTotal As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbTotalAcumulado As System.Windows.Forms.Label
    Friend WithEvents lbStock As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lbReferencia As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnFiltrar As System.Windows.Forms.Button

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgBuscadorArticulosVisual))
        Me.Datos = New System.Windows.Forms.GroupBox()
        Me.btnFiltrar = New System.Windows.Forms.Button()
        Me.chkTodos = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cbAgrupar = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtReferenciaProveedor = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtReferenciaCliente = New System.Windows.Forms.TextBox()
        Me.ckFamilia = New System.Windows.Forms.CheckBox()
        Me.ckCategoria = New System.Windows.Forms.CheckBox()
        Me.PanelCategoria = New System.Windows.Forms.Panel()
        Me.lbRefCategoria = New System.Windows.Forms.Label()
        Me.lbCategoria = New System.Windows.Forms.Label()
        Me.btnBuscarCategoria = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtReferencia = New System.Windows.Forms.TextBox()
        Me.lbRegistros = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.PanelFamilia = New System.Windows.Forms.Panel()
        Me.ckSubfamilia = New System.Windows.Forms.CheckBox()
        Me.lbRefFamilia = New System.Windows.Forms.Label()
        Me.lbFamilia = New System.Windows.Forms.Label()
        Me.btnBuscarFamilia = New System.Windows.Forms.Button()
        Me.PanelSubfamilia = New System.Windows.Forms.Panel()
        Me.lbRefSubfamilia = New System.Windows.Forms.Label()
        Me.lbSubfamilia = New System.Windows.Forms.Label()
        Me.btnBuscarSubfamilia = New System.Windows.Forms.Button()
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.Tabla1 = New System.Windows.Forms.GroupBox()
        Me.Tabla = New System.Windows.Forms.ListView()
        Me.cPie = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cTallas = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cGrupoTallas = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cGrupoColores = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cNArticulo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgSecciones = New System.Windows.Forms.ImageList(Me.components)
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbReferencia = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lbStock = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnVerImagenes = New System.Windows.Forms.Button()
        Me.lbFamilia1 = New System.Windows.Forms.Label()
        Me.lbCategoria1 = New System.Windows.Forms.Label()
        Me.lbNombre = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.dgTallasColores = New System.Windows.Forms.DataGridView()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbTotalAcumulado = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbPrecioTotal = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lbCantTotal = New System.Windows.Forms.Label()
        Me.Datos.SuspendLayout()
        Me.PanelCategoria.SuspendLayout()
        Me.PanelFamilia.SuspendLayout()
        Me.PanelSubfamilia.SuspendLayout()
        Me.Tabla1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgTallasColores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Datos
        '
        Me.Datos.Controls.Add(Me.btnFiltrar)
        Me.Datos.Controls.Add(Me.chkTodos)
        Me.Datos.Controls.Add(Me.Label9)
        Me.Datos.Controls.Add(Me.cbAgrupar)
        Me.Datos.Controls.Add(Me.Label3)
        Me.Datos.Controls.Add(Me.txtReferenciaProveedor)
        Me.Datos.Controls.Add(Me.Label2)
        Me.Datos.Controls.Add(Me.txtReferenciaCliente)
        Me.Datos.Controls.Add(Me.ckFamilia)
        Me.Datos.Controls.Add(Me.ckCategoria)
        Me.Datos.Controls.Add(Me.PanelCategoria)
        Me.Datos.Controls.Add(Me.Label1)
        Me.Datos.Controls.Add(Me.txtReferencia)
        Me.Datos.Controls.Add(Me.lbRegistros)
        Me.Datos.Controls.Add(Me.Label18)
        Me.Datos.Controls.Add(Me.txtCodigo)
        Me.Datos.Controls.Add(Me.Label19)
        Me.Datos.Controls.Add(Me.txtNombre)
        Me.Datos.Controls.Add(Me.PanelFamilia)
        Me.Datos.Dock = System.Windows.Forms.DockStyle.Top
        Me.Datos.Location = New System.Drawing.Point(0, 0)
        Me.Datos.Name = "Datos"
        Me.Datos.Size = New System.Drawing.Size(616, 194)
        Me.Datos.TabIndex = 0
        Me.Datos.TabStop = False
        Me.Datos.Text = "Filtro"
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Image = CType(resources.GetObject("btnFiltrar.Image"), System.Drawing.Image)
        Me.btnFiltrar.Location = New System.Drawing.Point(558, 143)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(51, 44)
        Me.btnFiltrar.TabIndex = 291
        Me.btnFiltrar.Text = "Filtrar"
        Me.btnFiltrar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnFiltrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.btnFiltrar, "Ver mas imágenes del artículo")
        Me.btnFiltrar.UseVisualStyleBackColor = True
        '
        'chkTodos
        '
        Me.chkTodos.AutoSize = True
        Me.chkTodos.Location = New System.Drawing.Point(211, 91)
        Me.chkTodos.Name = "chkTodos"
        Me.chkTodos.Size = New System.Drawing.Size(107, 17)
        Me.chkTodos.TabIndex = 4
        Me.chkTodos.Text = "Mostrar Todos"
        Me.chkTodos.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(315, 67)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(141, 15)
        Me.Label9.TabIndex = 305
        Me.Label9.Text = "Agrupar Por:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbAgrupar
        '
        Me.cbAgrupar.FormattingEnabled = True
        Me.cbAgrupar.Items.AddRange(New Object() {"Categoría", "Familia", "Sección"})
        Me.cbAgrupar.Location = New System.Drawing.Point(462, 64)
        Me.cbAgrupar.Name = "cbAgrupar"
        Me.cbAgrupar.Size = New System.Drawing.Size(147, 21)
        Me.cbAgrupar.TabIndex = 304
        Me.cbAgrupar.Text = "Categoría"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(315, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(141, 15)
        Me.Label3.TabIndex = 303
        Me.Label3.Text = "Referencia Proveedor:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtReferenciaProveedor
        '
        Me.txtReferenciaProveedor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferenciaProveedor.Location = New System.Drawing.Point(462, 41)
        Me.txtReferenciaProveedor.MaxLength = 50
        Me.txtReferenciaProveedor.Name = "txtReferenciaProveedor"
        Me.txtReferenciaProveedor.Size = New System.Drawing.Size(147, 21)
        Me.txtReferenciaProveedor.TabIndex = 302
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(-9, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(125, 15)
        Me.Label2.TabIndex = 301
        Me.Label2.Text = "Referencia Cliente:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtReferenciaCliente
        '
        Me.txtReferenciaCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferenciaCliente.Location = New System.Drawing.Point(122, 65)
        Me.txtReferenciaCliente.MaxLength = 50
        Me.txtReferenciaCliente.Name = "txtReferenciaCliente"
        Me.txtReferenciaCliente.Size = New System.Drawing.Size(180, 21)
        Me.txtReferenciaCliente.TabIndex = 300
        '
        'ckFamilia
        '
        Me.ckFamilia.AutoSize = True
        Me.ckFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckFamilia.Location = New System.Drawing.Point(5, 144)
        Me.ckFamilia.Name = "ckFamilia"
        Me.ckFamilia.Size = New System.Drawing.Size(66, 17)
        Me.ckFamilia.TabIndex = 291
        Me.ckFamilia.Text = "Familia"
        '
        'ckCategoria
        '
        Me.ckCategoria.AutoSize = True
        Me.ckCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckCategoria.Location = New System.Drawing.Point(5, 119)
        Me.ckCategoria.Name = "ckCategoria"
        Me.ckCategoria.Size = New System.Drawing.Size(82, 17)
        Me.ckCategoria.TabIndex = 290
        Me.ckCategoria.Text = "Categoría"
        '
        'PanelCategoria
        '
        Me.PanelCategoria.Controls.Add(Me.lbRefCategoria)
        Me.PanelCategoria.Controls.Add(Me.lbCategoria)
        Me.PanelCategoria.Controls.Add(Me.btnBuscarCategoria)
        Me.PanelCategoria.Location = New System.Drawing.Point(122, 114)
        Me.PanelCategoria.Name = "PanelCategoria"
        Me.PanelCategoria.Size = New System.Drawing.Size(432, 23)
        Me.PanelCategoria.TabIndex = 295
        Me.PanelCategoria.Visible = False
        '
        'lbRefCategoria
        '
        Me.lbRefCategoria.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefCategoria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefCategoria.Location = New System.Drawing.Point(0, 0)
        Me.lbRefCategoria.Name = "lbRefCategoria"
        Me.lbRefCategoria.Size = New System.Drawing.Size(99, 21)
        Me.lbRefCategoria.TabIndex = 283
        Me.lbRefCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCategoria
        '
        Me.lbCategoria.BackColor = System.Drawing.SystemColors.Info
        Me.lbCategoria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCategoria.Location = New System.Drawing.Point(103, 1)
        Me.lbCategoria.Name = "lbCategoria"
        Me.lbCategoria.Size = New System.Drawing.Size(286, 21)
        Me.lbCategoria.TabIndex = 282
        Me.lbCategoria.Text = "<NINGUNA>"
        Me.lbCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarCategoria
        '
        Me.btnBuscarCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCategoria.Image = CType(resources.GetObject("btnBuscarCategoria.Image"), System.Drawing.Image)
        Me.btnBuscarCategoria.Location = New System.Drawing.Point(393, 0)
        Me.btnBuscarCategoria.Name = "btnBuscarCategoria"
        Me.btnBuscarCategoria.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscarCategoria.TabIndex = 264
        Me.btnBuscarCategoria.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(29, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 15)
        Me.Label1.TabIndex = 101
        Me.Label1.Text = "Referencia:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtReferencia
        '
        Me.txtReferencia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferencia.Location = New System.Drawing.Point(122, 41)
        Me.txtReferencia.MaxLength = 50
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Size = New System.Drawing.Size(180, 21)
        Me.txtReferencia.TabIndex = 1
        '
        'lbRegistros
        '
        Me.lbRegistros.AutoSize = True
        Me.lbRegistros.Location = New System.Drawing.Point(379, 120)
        Me.lbRegistros.Name = "lbRegistros"
        Me.lbRegistros.Size = New System.Drawing.Size(0, 13)
        Me.lbRegistros.TabIndex = 99
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(44, 91)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 15)
        Me.Label18.TabIndex = 91
        Me.Label18.Text = "Código:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCodigo
        '
        Me.txtCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(122, 89)
        Me.txtCodigo.MaxLength = 8
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(74, 21)
        Me.txtCodigo.TabIndex = 3
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(38, 19)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(78, 15)
        Me.Label19.TabIndex = 98
        Me.Label19.Text = "Nombre:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNombre
        '
        Me.txtNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Location = New System.Drawing.Point(122, 17)
        Me.txtNombre.MaxLength = 100
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(487, 21)
        Me.txtNombre.TabIndex = 0
        '
        'PanelFamilia
        '
        Me.PanelFamilia.Controls.Add(Me.ckSubfamilia)
        Me.PanelFamilia.Controls.Add(Me.lbRefFamilia)
        Me.PanelFamilia.Controls.Add(Me.lbFamilia)
        Me.PanelFamilia.Controls.Add(Me.btnBuscarFamilia)
        Me.PanelFamilia.Controls.Add(Me.PanelSubfamilia)
        Me.PanelFamilia.Location = New System.Drawing.Point(77, 140)
        Me.PanelFamilia.Name = "PanelFamilia"
        Me.PanelFamilia.Size = New System.Drawing.Size(477, 48)
        Me.PanelFamilia.TabIndex = 297
        Me.PanelFamilia.Visible = False
        '
        'ckSubfamilia
        '
        Me.ckSubfamilia.AutoSize = True
        Me.ckSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckSubfamilia.Location = New System.Drawing.Point(3, 28)
        Me.ckSubfamilia.Name = "ckSubfamilia"
        Me.ckSubfamilia.Size = New System.Drawing.Size(86, 17)
        Me.ckSubfamilia.TabIndex = 292
        Me.ckSubfamilia.Text = "Subfamilia"
        '
        'lbRefFamilia
        '
        Me.lbRefFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefFamilia.Location = New System.Drawing.Point(45, 0)
        Me.lbRefFamilia.Name = "lbRefFamilia"
        Me.lbRefFamilia.Size = New System.Drawing.Size(99, 21)
        Me.lbRefFamilia.TabIndex = 274
        Me.lbRefFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbFamilia
        '
        Me.lbFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFamilia.Location = New System.Drawing.Point(148, 0)
        Me.lbFamilia.Name = "lbFamilia"
        Me.lbFamilia.Size = New System.Drawing.Size(286, 21)
        Me.lbFamilia.TabIndex = 273
        Me.lbFamilia.Text = "<NINGUNA>"
        Me.lbFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarFamilia
        '
        Me.btnBuscarFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarFamilia.Image = CType(resources.GetObject("btnBuscarFamilia.Image"), System.Drawing.Image)
        Me.btnBuscarFamilia.Location = New System.Drawing.Point(438, 0)
        Me.btnBuscarFamilia.Name = "btnBuscarFamilia"
        Me.btnBuscarFamilia.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscarFamilia.TabIndex = 265
        Me.btnBuscarFamilia.TabStop = False
        '
        'PanelSubfamilia
        '
        Me.PanelSubfamilia.Controls.Add(Me.lbRefSubfamilia)
        Me.PanelSubfamilia.Controls.Add(Me.lbSubfamilia)
        Me.PanelSubfamilia.Controls.Add(Me.btnBuscarSubfamilia)
        Me.PanelSubfamilia.Location = New System.Drawing.Point(92, 24)
        Me.PanelSubfamilia.Name = "PanelSubfamilia"
        Me.PanelSubfamilia.Size = New System.Drawing.Size(385, 23)
        Me.PanelSubfamilia.TabIndex = 300
        Me.PanelSubfamilia.Visible = False
        '
        'lbRefSubfamilia
        '
        Me.lbRefSubfamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefSubfamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefSubfamilia.Location = New System.Drawing.Point(3, 1)
        Me.lbRefSubfamilia.Name = "lbRefSubfamilia"
        Me.lbRefSubfamilia.Size = New System.Drawing.Size(49, 21)
        Me.lbRefSubfamilia.TabIndex = 295
        Me.lbRefSubfamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbSubfamilia
        '
        Me.lbSubfamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbSubfamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSubfamilia.Location = New System.Drawing.Point(56, 2)
        Me.lbSubfamilia.Name = "lbSubfamilia"
        Me.lbSubfamilia.Size = New System.Drawing.Size(286, 21)
        Me.lbSubfamilia.TabIndex = 294
        Me.lbSubfamilia.Text = "<NINGUNA>"
        Me.lbSubfamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarSubfamilia
        '
        Me.btnBuscarSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarSubfamilia.Image = CType(resources.GetObject("btnBuscarSubfamilia.Image"), System.Drawing.Image)
        Me.btnBuscarSubfamilia.Location = New System.Drawing.Point(346, 1)
        Me.btnBuscarSubfamilia.Name = "btnBuscarSubfamilia"
        Me.btnBuscarSubfamilia.Size = New System.Drawing.Size(36, 21)
        Me.btnBuscarSubfamilia.TabIndex = 293
        Me.btnBuscarSubfamilia.TabStop = False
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
        '
        'Tabla1
        '
        Me.Tabla1.Controls.Add(Me.Tabla)
        Me.Tabla1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla1.Location = New System.Drawing.Point(0, 194)
        Me.Tabla1.Name = "Tabla1"
        Me.Tabla1.Size = New System.Drawing.Size(616, 372)
        Me.Tabla1.TabIndex = 1
        Me.Tabla1.TabStop = False
        Me.Tabla1.Text = "Resultado búsqueda"
        '
        'Tabla
        '
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cPie, Me.cTallas, Me.cGrupoTallas, Me.cGrupoColores, Me.cNArticulo})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.LargeImageList = Me.imgSecciones
        Me.Tabla.Location = New System.Drawing.Point(3, 17)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(610, 352)
        Me.Tabla.TabIndex = 12
        Me.Tabla.TileSize = New System.Drawing.Size(428, 108)
        Me.Tabla.UseCompatibleStateImageBehavior = False
        '
        'cPie
        '
        Me.cPie.Text = "Pie de imagen"
        Me.cPie.Width = 668
        '
        'imgSecciones
        '
        Me.imgSecciones.ImageStream = CType(resources.GetObject("imgSecciones.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgSecciones.TransparentColor = System.Drawing.Color.Transparent
        Me.imgSecciones.Images.SetKeyName(0, "")
        Me.imgSecciones.Images.SetKeyName(1, "")
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(221, 533)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 2
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(312, 533)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 3
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbReferencia)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.lbStock)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.btnVerImagenes)
        Me.GroupBox1.Controls.Add(Me.lbFamilia1)
        Me.GroupBox1.Controls.Add(Me.lbCategoria1)
        Me.GroupBox1.Controls.Add(Me.lbNombre)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 184)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Datos Artículo"
        '
        'lbReferencia
        '
        Me.lbReferencia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbReferencia.BackColor = System.Drawing.SystemColors.Info
        Me.lbReferencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbReferencia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbReferencia.Location = New System.Drawing.Point(83, 106)
        Me.lbReferencia.Name = "lbReferencia"
        Me.lbReferencia.Size = New System.Drawing.Size(228, 21)
        Me.lbReferencia.TabIndex = 294
        Me.lbReferencia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(4, 110)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(73, 13)
        Me.Label16.TabIndex = 293
        Me.Label16.Text = "Referencia:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbStock
        '
        Me.lbStock.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbStock.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbStock.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbStock.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbStock.Location = New System.Drawing.Point(83, 146)
        Me.lbStock.Name = "lbStock"
        Me.lbStock.Size = New System.Drawing.Size(228, 21)
        Me.lbStock.TabIndex = 292
        Me.lbStock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(31, 150)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(44, 13)
        Me.Label14.TabIndex = 291
        Me.Label14.Text = "Stock:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnVerImagenes
        '
        Me.btnVerImagenes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVerImagenes.Image = CType(resources.GetObject("btnVerImagenes.Image"), System.Drawing.Image)
        Me.btnVerImagenes.Location = New System.Drawing.Point(317, 106)
        Me.btnVerImagenes.Name = "btnVerImagenes"
        Me.btnVerImagenes.Size = New System.Drawing.Size(77, 64)
        Me.btnVerImagenes.TabIndex = 290
        Me.btnVerImagenes.Text = "Imágenes"
        Me.btnVerImagenes.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnVerImagenes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.btnVerImagenes, "Ver mas imágenes del artículo")
        Me.btnVerImagenes.UseVisualStyleBackColor = True
        '
        'lbFamilia1
        '
        Me.lbFamilia1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbFamilia1.BackColor = System.Drawing.SystemColors.Info
        Me.lbFamilia1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFamilia1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFamilia1.Location = New System.Drawing.Point(83, 76)
        Me.lbFamilia1.Name = "lbFamilia1"
        Me.lbFamilia1.Size = New System.Drawing.Size(311, 21)
        Me.lbFamilia1.TabIndex = 285
        Me.lbFamilia1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCategoria1
        '
        Me.lbCategoria1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbCategoria1.BackColor = System.Drawing.SystemColors.Info
        Me.lbCategoria1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCategoria1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCategoria1.Location = New System.Drawing.Point(83, 49)
        Me.lbCategoria1.Name = "lbCategoria1"
        Me.lbCategoria1.Size = New System.Drawing.Size(311, 21)
        Me.lbCategoria1.TabIndex = 284
        Me.lbCategoria1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbNombre
        '
        Me.lbNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbNombre.BackColor = System.Drawing.SystemColors.Info
        Me.lbNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNombre.Location = New System.Drawing.Point(83, 21)
        Me.lbNombre.Name = "lbNombre"
        Me.lbNombre.Size = New System.Drawing.Size(311, 21)
        Me.lbNombre.TabIndex = 283
        Me.lbNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(25, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 13)
        Me.Label6.TabIndex = 101
        Me.Label6.Text = "Familia:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 13)
        Me.Label5.TabIndex = 100
        Me.Label5.Text = "Categoría:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(20, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 99
        Me.Label4.Text = "Nombre:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dgTallasColores)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(0, 184)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(400, 225)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Indique la Cantidad en las Combinaciones a Añadir"
        '
        'dgTallasColores
        '
        Me.dgTallasColores.AllowUserToAddRows = False
        Me.dgTallasColores.AllowUserToDeleteRows = False
        Me.dgTallasColores.AllowUserToResizeColumns = False
        Me.dgTallasColores.AllowUserToResizeRows = False
        Me.dgTallasColores.ColumnHeadersHeight = 21
        Me.dgTallasColores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgTallasColores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgTallasColores.Location = New System.Drawing.Point(3, 17)
        Me.dgTallasColores.Name = "dgTallasColores"
        Me.dgTallasColores.RowHeadersVisible = False
        Me.dgTallasColores.RowHeadersWidth = 43
        Me.dgTallasColores.Size = New System.Drawing.Size(394, 205)
        Me.dgTallasColores.TabIndex = 205
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.btnAceptar)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.btnCancelar)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(616, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(400, 566)
        Me.Panel1.TabIndex = 7
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.lbTotalAcumulado)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.lbPrecioTotal)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.lbCantTotal)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Location = New System.Drawing.Point(0, 409)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(400, 120)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Total Acumulado Articulos"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(20, 87)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(114, 13)
        Me.Label10.TabIndex = 289
        Me.Label10.Text = "Precio Acumulado:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalAcumulado
        '
        Me.lbTotalAcumulado.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalAcumulado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalAcumulado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalAcumulado.Location = New System.Drawing.Point(140, 83)
        Me.lbTotalAcumulado.Name = "lbTotalAcumulado"
        Me.lbTotalAcumulado.Size = New System.Drawing.Size(117, 21)
        Me.lbTotalAcumulado.TabIndex = 288
        Me.lbTotalAcumulado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(55, 57)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(79, 13)
        Me.Label12.TabIndex = 287
        Me.Label12.Text = "Precio Total:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbPrecioTotal
        '
        Me.lbPrecioTotal.BackColor = System.Drawing.SystemColors.Info
        Me.lbPrecioTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbPrecioTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPrecioTotal.Location = New System.Drawing.Point(140, 53)
        Me.lbPrecioTotal.Name = "lbPrecioTotal"
        Me.lbPrecioTotal.Size = New System.Drawing.Size(117, 21)
        Me.lbPrecioTotal.TabIndex = 286
        Me.lbPrecioTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(59, 28)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 13)
        Me.Label11.TabIndex = 285
        Me.Label11.Text = "Cant. Total:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbCantTotal
        '
        Me.lbCantTotal.BackColor = System.Drawing.SystemColors.Info
        Me.lbCantTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCantTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCantTotal.Location = New System.Drawing.Point(140, 24)
        Me.lbCantTotal.Name = "lbCantTotal"
        Me.lbCantTotal.Size = New System.Drawing.Size(117, 21)
        Me.lbCantTotal.TabIndex = 284
        Me.lbCantTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dlgBuscadorArticulosVisual
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1016, 566)
        Me.ControlBox = False
        Me.Controls.Add(Me.Tabla1)
        Me.Controls.Add(Me.Datos)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "dlgBuscadorArticulosVisual"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Buscador Artículos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Datos.ResumeLayout(False)
        Me.Datos.PerformLayout()
        Me.PanelCategoria.ResumeLayout(False)
        Me.PanelFamilia.ResumeLayout(False)
        Me.PanelFamilia.PerformLayout()
        Me.PanelSubfamilia.ResumeLayout(False)
        Me.Tabla1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dgTallasColores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents Tabla1 As System.Windows.Forms.GroupBox
    Friend WithEvents Datos As System.Windows.Forms.GroupBox
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
End Class
