<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgConfigEtiqueta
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnFuente As System.Windows.Forms.Button
    Friend WithEvents lblFuente As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnAñadir As System.Windows.Forms.Button
    Friend WithEvents cmbDisponibles As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pdImpresora As System.Windows.Forms.PrintDialog
    Friend WithEvents Documento As System.Drawing.Printing.PrintDocument
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ppdImpresion As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents Barra As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnModificar As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnGuardar As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnDeshacer As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnAbrir As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbTamañoPapel As System.Windows.Forms.ComboBox
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnPrevio As System.Windows.Forms.ToolBarButton
    Friend WithEvents Tabla As System.Windows.Forms.DataGrid
    Friend WithEvents txtCodigo As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Estilo1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents cIndice As FormattableTextBoxColumn
    Friend WithEvents cNombre As FormattableTextBoxColumn
    Friend WithEvents cPosX As DataGridTexto2
    Friend WithEvents cPosY As DataGridTexto2
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents btnQuitar As System.Windows.Forms.Button
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolBarButton
    Friend WithEvents gbGeneral As System.Windows.Forms.GroupBox
    Friend WithEvents cFuente As DataGridBotonFuente
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtEtiquetaY As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtEtiquetaX As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtColumnas As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtFilas As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtSeparacionX As System.Windows.Forms.TextBox
    Friend WithEvents txtSeparacionY As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtMargenX As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtMargenY As System.Windows.Forms.TextBox
    Friend WithEvents cPrefijo As DataGridTextoF
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnValidar As System.Windows.Forms.ToolBarButton
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgConfigEtiqueta))
        Me.gbGeneral = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtMargenX = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtMargenY = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtSeparacionX = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtSeparacionY = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtColumnas = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtFilas = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtEtiquetaX = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtEtiquetaY = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtNombre = New System.Windows.Forms.TextBox
        Me.txtCodigo = New System.Windows.Forms.Label
        Me.cmbTamañoPapel = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnFuente = New System.Windows.Forms.Button
        Me.lblFuente = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Tabla = New System.Windows.Forms.DataGrid
        Me.Estilo1 = New System.Windows.Forms.DataGridTableStyle
        Me.cIndice = New GestionComercial.FormattableTextBoxColumn
        Me.cNombre = New GestionComercial.FormattableTextBoxColumn
        Me.cPosX = New GestionComercial.DataGridTexto2
        Me.cPosY = New GestionComercial.DataGridTexto2
        Me.cFuente = New GestionComercial.DataGridBotonFuente
        Me.cPrefijo = New GestionComercial.DataGridTextoF
        Me.btnQuitar = New System.Windows.Forms.Button
        Me.btnAñadir = New System.Windows.Forms.Button
        Me.cmbDisponibles = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.pdImpresora = New System.Windows.Forms.PrintDialog
        Me.Documento = New System.Drawing.Printing.PrintDocument
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.ppdImpresion = New System.Windows.Forms.PrintPreviewDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.Barra = New System.Windows.Forms.ToolBar
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
        Me.btnCerrar = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.btnNuevo = New System.Windows.Forms.ToolBarButton
        Me.btnModificar = New System.Windows.Forms.ToolBarButton
        Me.btnGuardar = New System.Windows.Forms.ToolBarButton
        Me.btnDeshacer = New System.Windows.Forms.ToolBarButton
        Me.btnEliminar = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.btnAbrir = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton
        Me.btnPrevio = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.btnValidar = New System.Windows.Forms.ToolBarButton
        Me.gbGeneral.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbGeneral
        '
        Me.gbGeneral.Controls.Add(Me.GroupBox5)
        Me.gbGeneral.Controls.Add(Me.GroupBox4)
        Me.gbGeneral.Controls.Add(Me.GroupBox2)
        Me.gbGeneral.Controls.Add(Me.GroupBox1)
        Me.gbGeneral.Controls.Add(Me.Label5)
        Me.gbGeneral.Controls.Add(Me.txtNombre)
        Me.gbGeneral.Controls.Add(Me.txtCodigo)
        Me.gbGeneral.Controls.Add(Me.cmbTamañoPapel)
        Me.gbGeneral.Controls.Add(Me.Label4)
        Me.gbGeneral.Controls.Add(Me.btnFuente)
        Me.gbGeneral.Controls.Add(Me.lblFuente)
        Me.gbGeneral.Controls.Add(Me.Label1)
        Me.gbGeneral.Controls.Add(Me.Label2)
        Me.gbGeneral.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbGeneral.Location = New System.Drawing.Point(0, 28)
        Me.gbGeneral.Name = "gbGeneral"
        Me.gbGeneral.Size = New System.Drawing.Size(823, 198)
        Me.gbGeneral.TabIndex = 1
        Me.gbGeneral.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.txtMargenX)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.txtMargenY)
        Me.GroupBox5.Location = New System.Drawing.Point(9, 90)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(201, 66)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Margenes de la Hoja"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(168, 42)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(24, 15)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "mm"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(3, 42)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(108, 15)
        Me.Label17.TabIndex = 31
        Me.Label17.Text = "Margen Izquierdo:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtMargenX
        '
        Me.txtMargenX.Location = New System.Drawing.Point(114, 39)
        Me.txtMargenX.MaxLength = 5
        Me.txtMargenX.Name = "txtMargenX"
        Me.txtMargenX.Size = New System.Drawing.Size(48, 20)
        Me.txtMargenX.TabIndex = 1
        Me.txtMargenX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(168, 18)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(24, 15)
        Me.Label18.TabIndex = 29
        Me.Label18.Text = "mm"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(6, 18)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(105, 15)
        Me.Label19.TabIndex = 28
        Me.Label19.Text = "Margen Superior:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtMargenY
        '
        Me.txtMargenY.Location = New System.Drawing.Point(114, 15)
        Me.txtMargenY.MaxLength = 5
        Me.txtMargenY.Name = "txtMargenY"
        Me.txtMargenY.Size = New System.Drawing.Size(48, 20)
        Me.txtMargenY.TabIndex = 0
        Me.txtMargenY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.txtSeparacionX)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.txtSeparacionY)
        Me.GroupBox4.Location = New System.Drawing.Point(585, 90)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(210, 66)
        Me.GroupBox4.TabIndex = 8
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Separacion entre Etiquetas"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(177, 42)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 15)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "mm"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(3, 42)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(123, 15)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "Separación Horizontal:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtSeparacionX
        '
        Me.txtSeparacionX.Location = New System.Drawing.Point(129, 39)
        Me.txtSeparacionX.MaxLength = 5
        Me.txtSeparacionX.Name = "txtSeparacionX"
        Me.txtSeparacionX.Size = New System.Drawing.Size(42, 20)
        Me.txtSeparacionX.TabIndex = 1
        Me.txtSeparacionX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(177, 18)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(24, 15)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "mm"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(6, 18)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(120, 15)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Separación Vertical:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtSeparacionY
        '
        Me.txtSeparacionY.Location = New System.Drawing.Point(129, 15)
        Me.txtSeparacionY.MaxLength = 5
        Me.txtSeparacionY.Name = "txtSeparacionY"
        Me.txtSeparacionY.Size = New System.Drawing.Size(42, 20)
        Me.txtSeparacionY.TabIndex = 0
        Me.txtSeparacionY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txtColumnas)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.txtFilas)
        Me.GroupBox2.Location = New System.Drawing.Point(381, 90)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(192, 66)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Etiquetas en papel"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(3, 42)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(123, 15)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "Etiquetas por Fila:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtColumnas
        '
        Me.txtColumnas.Location = New System.Drawing.Point(129, 39)
        Me.txtColumnas.MaxLength = 2
        Me.txtColumnas.Name = "txtColumnas"
        Me.txtColumnas.Size = New System.Drawing.Size(30, 20)
        Me.txtColumnas.TabIndex = 1
        Me.txtColumnas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(6, 18)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 15)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "Etiquetas por Columna:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtFilas
        '
        Me.txtFilas.Location = New System.Drawing.Point(129, 15)
        Me.txtFilas.MaxLength = 2
        Me.txtFilas.Name = "txtFilas"
        Me.txtFilas.Size = New System.Drawing.Size(30, 20)
        Me.txtFilas.TabIndex = 0
        Me.txtFilas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtEtiquetaX)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtEtiquetaY)
        Me.GroupBox1.Location = New System.Drawing.Point(216, 90)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(153, 66)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Medida de la Etiqueta"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(117, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 15)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "mm"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(9, 42)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 15)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "Ancho:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtEtiquetaX
        '
        Me.txtEtiquetaX.Location = New System.Drawing.Point(60, 39)
        Me.txtEtiquetaX.MaxLength = 5
        Me.txtEtiquetaX.Name = "txtEtiquetaX"
        Me.txtEtiquetaX.Size = New System.Drawing.Size(51, 20)
        Me.txtEtiquetaX.TabIndex = 1
        Me.txtEtiquetaX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(117, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 15)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "mm"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(21, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 15)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Alto:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtEtiquetaY
        '
        Me.txtEtiquetaY.Location = New System.Drawing.Point(60, 15)
        Me.txtEtiquetaY.MaxLength = 5
        Me.txtEtiquetaY.Name = "txtEtiquetaY"
        Me.txtEtiquetaY.Size = New System.Drawing.Size(51, 20)
        Me.txtEtiquetaY.TabIndex = 0
        Me.txtEtiquetaY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(57, 45)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 15)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "Nombre:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtNombre
        '
        Me.txtNombre.Location = New System.Drawing.Point(111, 42)
        Me.txtNombre.MaxLength = 100
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(690, 20)
        Me.txtNombre.TabIndex = 2
        '
        'txtCodigo
        '
        Me.txtCodigo.BackColor = System.Drawing.SystemColors.Info
        Me.txtCodigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodigo.Location = New System.Drawing.Point(111, 18)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(69, 21)
        Me.txtCodigo.TabIndex = 24
        Me.txtCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbTamañoPapel
        '
        Me.cmbTamañoPapel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTamañoPapel.Location = New System.Drawing.Point(111, 66)
        Me.cmbTamañoPapel.Name = "cmbTamañoPapel"
        Me.cmbTamañoPapel.Size = New System.Drawing.Size(690, 21)
        Me.cmbTamañoPapel.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(45, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 15)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Código:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnFuente
        '
        Me.btnFuente.Image = CType(resources.GetObject("btnFuente.Image"), System.Drawing.Image)
        Me.btnFuente.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnFuente.Location = New System.Drawing.Point(672, 159)
        Me.btnFuente.Name = "btnFuente"
        Me.btnFuente.Size = New System.Drawing.Size(24, 22)
        Me.btnFuente.TabIndex = 9
        '
        'lblFuente
        '
        Me.lblFuente.BackColor = System.Drawing.Color.White
        Me.lblFuente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFuente.Location = New System.Drawing.Point(114, 159)
        Me.lblFuente.Name = "lblFuente"
        Me.lblFuente.Size = New System.Drawing.Size(552, 33)
        Me.lblFuente.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 162)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 15)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Fuente Por Defecto:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(9, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 15)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Tamaño de Papel:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Tabla)
        Me.GroupBox3.Controls.Add(Me.btnQuitar)
        Me.GroupBox3.Controls.Add(Me.btnAñadir)
        Me.GroupBox3.Controls.Add(Me.cmbDisponibles)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(0, 226)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(823, 331)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Configuración de Campos en la Etiqueta"
        '
        'Tabla
        '
        Me.Tabla.BackgroundColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Tabla.CaptionVisible = False
        Me.Tabla.DataMember = ""
        Me.Tabla.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.Tabla.Location = New System.Drawing.Point(6, 60)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.ReadOnly = True
        Me.Tabla.Size = New System.Drawing.Size(813, 264)
        Me.Tabla.TabIndex = 3
        Me.Tabla.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.Estilo1})
        '
        'Estilo1
        '
        Me.Estilo1.DataGrid = Me.Tabla
        Me.Estilo1.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.cIndice, Me.cNombre, Me.cPosX, Me.cPosY, Me.cFuente, Me.cPrefijo})
        Me.Estilo1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.Estilo1.MappingName = "Impresion"
        Me.Estilo1.PreferredRowHeight = 24
        Me.Estilo1.ReadOnly = True
        '
        'cIndice
        '
        Me.cIndice.Format = ""
        Me.cIndice.FormatInfo = Nothing
        Me.cIndice.HeaderText = ">"
        Me.cIndice.MappingName = "Indice"
        Me.cIndice.NullText = ""
        Me.cIndice.Width = 30
        '
        'cNombre
        '
        Me.cNombre.Format = ""
        Me.cNombre.FormatInfo = Nothing
        Me.cNombre.HeaderText = "Nombre"
        Me.cNombre.MappingName = "Nombre"
        Me.cNombre.NullText = ""
        Me.cNombre.Width = 250
        '
        'cPosX
        '
        Me.cPosX.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.cPosX.Format = ""
        Me.cPosX.FormatInfo = Nothing
        Me.cPosX.HeaderText = "Pos. X (mm)"
        Me.cPosX.MappingName = "PosX"
        Me.cPosX.NullText = ""
        Me.cPosX.Width = 75
        '
        'cPosY
        '
        Me.cPosY.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.cPosY.Format = ""
        Me.cPosY.FormatInfo = Nothing
        Me.cPosY.HeaderText = "Pos. Y (mm)"
        Me.cPosY.MappingName = "PosY"
        Me.cPosY.NullText = ""
        Me.cPosY.Width = 75
        '
        'cFuente
        '
        Me.cFuente.Format = ""
        Me.cFuente.FormatInfo = Nothing
        Me.cFuente.HeaderText = "Fuente"
        Me.cFuente.MappingName = "Fuente"
        Me.cFuente.NullText = ""
        Me.cFuente.Width = 150
        '
        'cPrefijo
        '
        Me.cPrefijo.Format = ""
        Me.cPrefijo.FormatInfo = Nothing
        Me.cPrefijo.HeaderText = "Texto Prefijo"
        Me.cPrefijo.MappingName = "TextoPrevio"
        Me.cPrefijo.NullText = ""
        Me.cPrefijo.Width = 150
        '
        'btnQuitar
        '
        Me.btnQuitar.Image = CType(resources.GetObject("btnQuitar.Image"), System.Drawing.Image)
        Me.btnQuitar.Location = New System.Drawing.Point(642, 27)
        Me.btnQuitar.Name = "btnQuitar"
        Me.btnQuitar.Size = New System.Drawing.Size(30, 30)
        Me.btnQuitar.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.btnQuitar, "Eliminar Campo Seleccionado del Listado")
        '
        'btnAñadir
        '
        Me.btnAñadir.Image = CType(resources.GetObject("btnAñadir.Image"), System.Drawing.Image)
        Me.btnAñadir.Location = New System.Drawing.Point(603, 27)
        Me.btnAñadir.Name = "btnAñadir"
        Me.btnAñadir.Size = New System.Drawing.Size(33, 30)
        Me.btnAñadir.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.btnAñadir, "Añadir Campo al Listado ")
        '
        'cmbDisponibles
        '
        Me.cmbDisponibles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDisponibles.Items.AddRange(New Object() {"Codigo de Cliente", "Nombre", "Direccion", "Poblacion", "Provincia", "Pais" & vbTab, "Telefono", "Mercancia", "NumBultos", "Agencia", "Remitente"})
        Me.cmbDisponibles.Location = New System.Drawing.Point(6, 36)
        Me.cmbDisponibles.Name = "cmbDisponibles"
        Me.cmbDisponibles.Size = New System.Drawing.Size(588, 21)
        Me.cmbDisponibles.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(9, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(198, 15)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Campos Disponibles:"
        '
        'ppdImpresion
        '
        Me.ppdImpresion.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ppdImpresion.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.ppdImpresion.ClientSize = New System.Drawing.Size(400, 300)
        Me.ppdImpresion.Enabled = True
        Me.ppdImpresion.Icon = CType(resources.GetObject("ppdImpresion.Icon"), System.Drawing.Icon)
        Me.ppdImpresion.Name = "ppdImpresion"
        Me.ppdImpresion.Visible = False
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
        '
        'Barra
        '
        Me.Barra.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton4, Me.btnCerrar, Me.ToolBarButton1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnDeshacer, Me.btnEliminar, Me.ToolBarButton3, Me.btnAbrir, Me.ToolBarButton5, Me.btnPrevio, Me.ToolBarButton2, Me.btnValidar})
        Me.Barra.ButtonSize = New System.Drawing.Size(24, 24)
        Me.Barra.DropDownArrows = True
        Me.Barra.ImageList = Me.Imagenes
        Me.Barra.Location = New System.Drawing.Point(0, 0)
        Me.Barra.Name = "Barra"
        Me.Barra.ShowToolTips = True
        Me.Barra.Size = New System.Drawing.Size(823, 28)
        Me.Barra.TabIndex = 0
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.ImageIndex = 0
        Me.ToolBarButton4.Name = "ToolBarButton4"
        Me.ToolBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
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
        Me.btnNuevo.ToolTipText = "Nuevo tipo de etiqueta (F2)"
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
        Me.btnDeshacer.ToolTipText = "Cancelar (ESC)"
        '
        'btnEliminar
        '
        Me.btnEliminar.ImageIndex = 8
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.ToolTipText = "Eliminar (F5)"
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.Name = "ToolBarButton3"
        Me.ToolBarButton3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnAbrir
        '
        Me.btnAbrir.ImageIndex = 11
        Me.btnAbrir.Name = "btnAbrir"
        Me.btnAbrir.ToolTipText = "Abrir Tipo de Etiqueta (F6)"
        '
        'ToolBarButton5
        '
        Me.ToolBarButton5.Name = "ToolBarButton5"
        Me.ToolBarButton5.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnPrevio
        '
        Me.btnPrevio.ImageIndex = 21
        Me.btnPrevio.Name = "btnPrevio"
        Me.btnPrevio.ToolTipText = "Previsualizar "
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Name = "ToolBarButton2"
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnValidar
        '
        Me.btnValidar.Enabled = False
        Me.btnValidar.ImageIndex = 22
        Me.btnValidar.Name = "btnValidar"
        Me.btnValidar.ToolTipText = "Validar formato etiqueta"
        '
        'dlgConfigEtiqueta
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(823, 557)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.gbGeneral)
        Me.Controls.Add(Me.Barra)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgConfigEtiqueta"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuracion de Tipos de Etiqueta"
        Me.gbGeneral.ResumeLayout(False)
        Me.gbGeneral.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
