<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgParametrosProduccion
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

    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnModificar As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnGuardar As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnDeshacer As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents BarraContactosCli As System.Windows.Forms.ToolBar
    Friend WithEvents Tabla1 As System.Windows.Forms.GroupBox
    Friend WithEvents Tabla As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnValidar As System.Windows.Forms.ToolBarButton
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents Datos As System.Windows.Forms.GroupBox
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gbTablaValores As System.Windows.Forms.GroupBox
    Friend WithEvents TablaValores As System.Windows.Forms.DataGridView
    Friend WithEvents cValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pIntervaloValores As System.Windows.Forms.Panel
    Friend WithEvents txtValorMinimo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chRequerido As System.Windows.Forms.CheckBox
    Friend WithEvents cbUnidad As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtValorMaximo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgParametrosProduccion))
        Me.btnModificar = New System.Windows.Forms.ToolBarButton()
        Me.btnGuardar = New System.Windows.Forms.ToolBarButton()
        Me.btnDeshacer = New System.Windows.Forms.ToolBarButton()
        Me.btnCerrar = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton()
        Me.btnNuevo = New System.Windows.Forms.ToolBarButton()
        Me.btnEliminar = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton()
        Me.BarraContactosCli = New System.Windows.Forms.ToolBar()
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton()
        Me.btnValidar = New System.Windows.Forms.ToolBarButton()
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.Tabla1 = New System.Windows.Forms.GroupBox()
        Me.Tabla = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.Datos = New System.Windows.Forms.GroupBox()
        Me.gbTablaValores = New System.Windows.Forms.GroupBox()
        Me.TablaValores = New System.Windows.Forms.DataGridView()
        Me.cValor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cbUnidad = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pIntervaloValores = New System.Windows.Forms.Panel()
        Me.txtValorMaximo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtValorMinimo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chRequerido = New System.Windows.Forms.CheckBox()
        Me.cbTipo = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tabla1.SuspendLayout()
        Me.Datos.SuspendLayout()
        Me.gbTablaValores.SuspendLayout()
        CType(Me.TablaValores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pIntervaloValores.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnModificar
        '
        Me.btnModificar.ImageIndex = 5
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.ToolTipText = "Modificar (F3)"
        '
        'btnGuardar
        '
        Me.btnGuardar.ImageIndex = 7
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.ToolTipText = "Guardar (F4)"
        '
        'btnDeshacer
        '
        Me.btnDeshacer.ImageIndex = 6
        Me.btnDeshacer.Name = "btnDeshacer"
        Me.btnDeshacer.ToolTipText = "Cancelar edición (ESC)"
        '
        'btnCerrar
        '
        Me.btnCerrar.ImageIndex = 0
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.ToolTipText = "Cierra la ventana (ESC)"
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Name = "ToolBarButton1"
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnNuevo
        '
        Me.btnNuevo.ImageIndex = 4
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.ToolTipText = "Nuevo  (F2)"
        '
        'btnEliminar
        '
        Me.btnEliminar.ImageIndex = 8
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.ToolTipText = "Eliminar (F5)"
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.ImageIndex = 0
        Me.ToolBarButton4.Name = "ToolBarButton4"
        Me.ToolBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'BarraContactosCli
        '
        Me.BarraContactosCli.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.BarraContactosCli.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.BarraContactosCli.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton4, Me.btnCerrar, Me.ToolBarButton1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnDeshacer, Me.btnEliminar, Me.ToolBarButton2, Me.btnValidar})
        Me.BarraContactosCli.ButtonSize = New System.Drawing.Size(30, 25)
        Me.BarraContactosCli.DropDownArrows = True
        Me.BarraContactosCli.ImageList = Me.Imagenes
        Me.BarraContactosCli.Location = New System.Drawing.Point(0, 0)
        Me.BarraContactosCli.Name = "BarraContactosCli"
        Me.BarraContactosCli.ShowToolTips = True
        Me.BarraContactosCli.Size = New System.Drawing.Size(570, 30)
        Me.BarraContactosCli.TabIndex = 0
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Name = "ToolBarButton2"
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnValidar
        '
        Me.btnValidar.ImageIndex = 15
        Me.btnValidar.Name = "btnValidar"
        Me.btnValidar.ToolTipText = "Validar (F7)"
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
        'Tabla1
        '
        Me.Tabla1.Controls.Add(Me.Tabla)
        Me.Tabla1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla1.Location = New System.Drawing.Point(0, 366)
        Me.Tabla1.Name = "Tabla1"
        Me.Tabla1.Size = New System.Drawing.Size(570, 225)
        Me.Tabla1.TabIndex = 2
        Me.Tabla1.TabStop = False
        Me.Tabla1.Text = "Listado de Campos"
        '
        'Tabla
        '
        Me.Tabla.BackColor = System.Drawing.Color.White
        Me.Tabla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla.FullRowSelect = True
        Me.Tabla.GridLines = True
        Me.Tabla.HideSelection = False
        Me.Tabla.Location = New System.Drawing.Point(3, 17)
        Me.Tabla.MultiSelect = False
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(564, 205)
        Me.Tabla.TabIndex = 0
        Me.Tabla.UseCompatibleStateImageBehavior = False
        Me.Tabla.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ">"
        Me.ColumnHeader1.Width = 40
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Nombre"
        Me.ColumnHeader2.Width = 300
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Tipo"
        Me.ColumnHeader3.Width = 150
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(15, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(84, 15)
        Me.Label19.TabIndex = 98
        Me.Label19.Text = "Código:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(24, 49)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(75, 15)
        Me.Label18.TabIndex = 91
        Me.Label18.Text = "Nombre:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNombre
        '
        Me.txtNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Location = New System.Drawing.Point(102, 46)
        Me.txtNombre.MaxLength = 100
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(435, 21)
        Me.txtNombre.TabIndex = 1
        '
        'Datos
        '
        Me.Datos.Controls.Add(Me.gbTablaValores)
        Me.Datos.Controls.Add(Me.cbUnidad)
        Me.Datos.Controls.Add(Me.Label4)
        Me.Datos.Controls.Add(Me.pIntervaloValores)
        Me.Datos.Controls.Add(Me.chRequerido)
        Me.Datos.Controls.Add(Me.cbTipo)
        Me.Datos.Controls.Add(Me.Label1)
        Me.Datos.Controls.Add(Me.txtCodigo)
        Me.Datos.Controls.Add(Me.Label19)
        Me.Datos.Controls.Add(Me.Label18)
        Me.Datos.Controls.Add(Me.txtNombre)
        Me.Datos.Dock = System.Windows.Forms.DockStyle.Top
        Me.Datos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datos.Location = New System.Drawing.Point(0, 30)
        Me.Datos.Name = "Datos"
        Me.Datos.Size = New System.Drawing.Size(570, 336)
        Me.Datos.TabIndex = 1
        Me.Datos.TabStop = False
        Me.Datos.Text = "Datos del Campo"
        '
        'gbTablaValores
        '
        Me.gbTablaValores.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbTablaValores.Controls.Add(Me.TablaValores)
        Me.gbTablaValores.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbTablaValores.Location = New System.Drawing.Point(102, 148)
        Me.gbTablaValores.Name = "gbTablaValores"
        Me.gbTablaValores.Size = New System.Drawing.Size(435, 180)
        Me.gbTablaValores.TabIndex = 5
        Me.gbTablaValores.TabStop = False
        Me.gbTablaValores.Text = "Campos de la Lista de Valores"
        '
        'TablaValores
        '
        Me.TablaValores.BackgroundColor = System.Drawing.Color.White
        Me.TablaValores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TablaValores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cValor})
        Me.TablaValores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaValores.Location = New System.Drawing.Point(3, 17)
        Me.TablaValores.Name = "TablaValores"
        Me.TablaValores.Size = New System.Drawing.Size(429, 160)
        Me.TablaValores.TabIndex = 0
        '
        'cValor
        '
        Me.cValor.HeaderText = "Valor"
        Me.cValor.MaxInputLength = 100
        Me.cValor.Name = "cValor"
        Me.cValor.Width = 200
        '
        'cbUnidad
        '
        Me.cbUnidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUnidad.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cbUnidad.FormattingEnabled = True
        Me.cbUnidad.Items.AddRange(New Object() {"Alfanumérico", "Numérico", "Booleano (Sí/No)", "Lista Valores"})
        Me.cbUnidad.Location = New System.Drawing.Point(102, 121)
        Me.cbUnidad.Name = "cbUnidad"
        Me.cbUnidad.Size = New System.Drawing.Size(188, 21)
        Me.cbUnidad.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 123)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 15)
        Me.Label4.TabIndex = 103
        Me.Label4.Text = "Unidad Medida:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pIntervaloValores
        '
        Me.pIntervaloValores.Controls.Add(Me.txtValorMaximo)
        Me.pIntervaloValores.Controls.Add(Me.Label3)
        Me.pIntervaloValores.Controls.Add(Me.txtValorMinimo)
        Me.pIntervaloValores.Controls.Add(Me.Label2)
        Me.pIntervaloValores.Location = New System.Drawing.Point(310, 71)
        Me.pIntervaloValores.Name = "pIntervaloValores"
        Me.pIntervaloValores.Size = New System.Drawing.Size(227, 53)
        Me.pIntervaloValores.TabIndex = 102
        Me.pIntervaloValores.Visible = False
        '
        'txtValorMaximo
        '
        Me.txtValorMaximo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorMaximo.Location = New System.Drawing.Point(112, 25)
        Me.txtValorMaximo.MaxLength = 20
        Me.txtValorMaximo.Name = "txtValorMaximo"
        Me.txtValorMaximo.Size = New System.Drawing.Size(115, 21)
        Me.txtValorMaximo.TabIndex = 1
        Me.txtValorMaximo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 15)
        Me.Label3.TabIndex = 101
        Me.Label3.Text = "Valor Máximo:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtValorMinimo
        '
        Me.txtValorMinimo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorMinimo.Location = New System.Drawing.Point(112, 0)
        Me.txtValorMinimo.MaxLength = 20
        Me.txtValorMinimo.Name = "txtValorMinimo"
        Me.txtValorMinimo.Size = New System.Drawing.Size(115, 21)
        Me.txtValorMinimo.TabIndex = 0
        Me.txtValorMinimo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 15)
        Me.Label2.TabIndex = 99
        Me.Label2.Text = "Valor Mínimo:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chRequerido
        '
        Me.chRequerido.AutoSize = True
        Me.chRequerido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chRequerido.Location = New System.Drawing.Point(102, 98)
        Me.chRequerido.Name = "chRequerido"
        Me.chRequerido.Size = New System.Drawing.Size(118, 17)
        Me.chRequerido.TabIndex = 3
        Me.chRequerido.Text = "Valor Requerido"
        Me.chRequerido.UseVisualStyleBackColor = True
        '
        'cbTipo
        '
        Me.cbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipo.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cbTipo.FormattingEnabled = True
        Me.cbTipo.Items.AddRange(New Object() {"Alfanumérico", "Numérico", "Booleano (Sí/No)", "Lista Valores"})
        Me.cbTipo.Location = New System.Drawing.Point(102, 71)
        Me.cbTipo.Name = "cbTipo"
        Me.cbTipo.Size = New System.Drawing.Size(188, 21)
        Me.cbTipo.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 73)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 15)
        Me.Label1.TabIndex = 99
        Me.Label1.Text = "Tipo:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCodigo
        '
        Me.txtCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(102, 21)
        Me.txtCodigo.MaxLength = 2
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(36, 21)
        Me.txtCodigo.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Valor"
        Me.DataGridViewTextBoxColumn1.MaxInputLength = 100
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 200
        '
        'dlgParametrosProduccion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(570, 591)
        Me.ControlBox = False
        Me.Controls.Add(Me.Tabla1)
        Me.Controls.Add(Me.Datos)
        Me.Controls.Add(Me.BarraContactosCli)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgParametrosProduccion"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Parámetros Producción"
        Me.Tabla1.ResumeLayout(False)
        Me.Datos.ResumeLayout(False)
        Me.Datos.PerformLayout()
        Me.gbTablaValores.ResumeLayout(False)
        CType(Me.TablaValores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pIntervaloValores.ResumeLayout(False)
        Me.pIntervaloValores.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
