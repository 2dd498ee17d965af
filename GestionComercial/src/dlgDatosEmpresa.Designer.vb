<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgDatosEmpresa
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgDatosEmpresa))
        Me.Abrir = New System.Windows.Forms.OpenFileDialog()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnAbrir = New System.Windows.Forms.Button()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.txtArchivo = New System.Windows.Forms.TextBox()
        Me.vista = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtTexto = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPie = New System.Windows.Forms.TextBox()
        Me.btnBorrar = New System.Windows.Forms.Button()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCif = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ckNombreComercialCliente = New System.Windows.Forms.CheckBox()
        Me.txtTelefono = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtDireccion = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtCPostal = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cbProvincia = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnBuscarProvincia = New System.Windows.Forms.Button()
        Me.cbPais = New System.Windows.Forms.ComboBox()
        Me.btnBuscarPais = New System.Windows.Forms.Button()
        Me.cbPoblacion = New System.Windows.Forms.ComboBox()
        Me.btnBuscarPoblacion = New System.Windows.Forms.Button()
        Me.btnProvincias = New System.Windows.Forms.Button()
        Me.btnPaises = New System.Windows.Forms.Button()
        Me.btnPoblaciones = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.txtArchivo2 = New System.Windows.Forms.TextBox()
        Me.btnAbrir2 = New System.Windows.Forms.Button()
        Me.vista2 = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnBorrar2 = New System.Windows.Forms.Button()
        Me.Abrir2 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.vista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.vista2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Abrir
        '
        Me.Abrir.Filter = "Archivos jpg|*.jpg|Archivos Gif|*.gif|Archivos BMP|*.BMP"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 199)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Texto Cabecera:"
        '
        'btnAbrir
        '
        Me.btnAbrir.Location = New System.Drawing.Point(6, 43)
        Me.btnAbrir.Name = "btnAbrir"
        Me.btnAbrir.Size = New System.Drawing.Size(118, 23)
        Me.btnAbrir.TabIndex = 25
        Me.btnAbrir.Text = "Abrir Imagen"
        Me.btnAbrir.UseVisualStyleBackColor = True
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(253, 631)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 10
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(344, 631)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 11
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'txtArchivo
        '
        Me.txtArchivo.BackColor = System.Drawing.SystemColors.Control
        Me.txtArchivo.Location = New System.Drawing.Point(130, 45)
        Me.txtArchivo.Name = "txtArchivo"
        Me.txtArchivo.ReadOnly = True
        Me.txtArchivo.Size = New System.Drawing.Size(466, 21)
        Me.txtArchivo.TabIndex = 1
        '
        'vista
        '
        Me.vista.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.vista.Location = New System.Drawing.Point(130, 72)
        Me.vista.Name = "vista"
        Me.vista.Size = New System.Drawing.Size(379, 118)
        Me.vista.TabIndex = 181
        Me.vista.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(40, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 13)
        Me.Label3.TabIndex = 182
        Me.Label3.Text = "Vista Previa :"
        '
        'txtTexto
        '
        Me.txtTexto.Location = New System.Drawing.Point(130, 196)
        Me.txtTexto.Multiline = True
        Me.txtTexto.Name = "txtTexto"
        Me.txtTexto.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtTexto.Size = New System.Drawing.Size(473, 79)
        Me.txtTexto.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(59, 281)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 184
        Me.Label1.Text = "Texto Pie:"
        '
        'txtPie
        '
        Me.txtPie.Location = New System.Drawing.Point(130, 281)
        Me.txtPie.Multiline = True
        Me.txtPie.Name = "txtPie"
        Me.txtPie.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtPie.Size = New System.Drawing.Size(473, 88)
        Me.txtPie.TabIndex = 3
        '
        'btnBorrar
        '
        Me.btnBorrar.BackColor = System.Drawing.Color.White
        Me.btnBorrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBorrar.Image = CType(resources.GetObject("btnBorrar.Image"), System.Drawing.Image)
        Me.btnBorrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBorrar.Location = New System.Drawing.Point(515, 72)
        Me.btnBorrar.Name = "btnBorrar"
        Me.btnBorrar.Size = New System.Drawing.Size(81, 37)
        Me.btnBorrar.TabIndex = 186
        Me.btnBorrar.Text = "Borrar Imagen"
        Me.btnBorrar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBorrar.UseVisualStyleBackColor = False
        '
        'txtNombre
        '
        Me.txtNombre.Location = New System.Drawing.Point(152, 15)
        Me.txtNombre.MaxLength = 100
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(487, 21)
        Me.txtNombre.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(31, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 13)
        Me.Label4.TabIndex = 187
        Me.Label4.Text = "Nombre Empresa :"
        '
        'txtCif
        '
        Me.txtCif.Location = New System.Drawing.Point(152, 42)
        Me.txtCif.MaxLength = 20
        Me.txtCif.Name = "txtCif"
        Me.txtCif.Size = New System.Drawing.Size(126, 21)
        Me.txtCif.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(110, 45)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 13)
        Me.Label5.TabIndex = 189
        Me.Label5.Text = "CIF :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.ckNombreComercialCliente)
        Me.GroupBox1.Controls.Add(Me.txtArchivo)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.btnAbrir)
        Me.GroupBox1.Controls.Add(Me.vista)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.btnBorrar)
        Me.GroupBox1.Controls.Add(Me.txtTexto)
        Me.GroupBox1.Controls.Add(Me.txtPie)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(22, 204)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(617, 376)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Datos en Impresión de Documentos de Venta (Pedidos, Albaranes, Facturas)"
        '
        'ckNombreComercialCliente
        '
        Me.ckNombreComercialCliente.AutoSize = True
        Me.ckNombreComercialCliente.Location = New System.Drawing.Point(130, 20)
        Me.ckNombreComercialCliente.Name = "ckNombreComercialCliente"
        Me.ckNombreComercialCliente.Size = New System.Drawing.Size(381, 17)
        Me.ckNombreComercialCliente.TabIndex = 0
        Me.ckNombreComercialCliente.Text = "Incluir Nombre Comercial en el Apartado de Datos del Cliente"
        Me.ckNombreComercialCliente.UseVisualStyleBackColor = True
        '
        'txtTelefono
        '
        Me.txtTelefono.Location = New System.Drawing.Point(385, 42)
        Me.txtTelefono.MaxLength = 20
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(126, 21)
        Me.txtTelefono.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(314, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 13)
        Me.Label6.TabIndex = 192
        Me.Label6.Text = "Teléfono :"
        '
        'txtDireccion
        '
        Me.txtDireccion.Location = New System.Drawing.Point(152, 69)
        Me.txtDireccion.MaxLength = 150
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(487, 21)
        Me.txtDireccion.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(77, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 13)
        Me.Label7.TabIndex = 194
        Me.Label7.Text = "Dirección :"
        '
        'txtCPostal
        '
        Me.txtCPostal.Location = New System.Drawing.Point(152, 177)
        Me.txtCPostal.MaxLength = 20
        Me.txtCPostal.Name = "txtCPostal"
        Me.txtCPostal.Size = New System.Drawing.Size(74, 21)
        Me.txtCPostal.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(65, 180)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 13)
        Me.Label8.TabIndex = 196
        Me.Label8.Text = "Cod. Postal :"
        '
        'cbProvincia
        '
        Me.cbProvincia.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cbProvincia.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbProvincia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbProvincia.Location = New System.Drawing.Point(152, 123)
        Me.cbProvincia.Name = "cbProvincia"
        Me.cbProvincia.Size = New System.Drawing.Size(228, 21)
        Me.cbProvincia.TabIndex = 204
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(66, 125)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 15)
        Me.Label12.TabIndex = 209
        Me.Label12.Text = "Provincia:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(106, 99)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 15)
        Me.Label13.TabIndex = 210
        Me.Label13.Text = "País :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(80, 153)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(66, 13)
        Me.Label14.TabIndex = 211
        Me.Label14.Text = "Población:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnBuscarProvincia
        '
        Me.btnBuscarProvincia.BackColor = System.Drawing.Color.White
        Me.btnBuscarProvincia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarProvincia.Image = CType(resources.GetObject("btnBuscarProvincia.Image"), System.Drawing.Image)
        Me.btnBuscarProvincia.Location = New System.Drawing.Point(386, 123)
        Me.btnBuscarProvincia.Name = "btnBuscarProvincia"
        Me.btnBuscarProvincia.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarProvincia.TabIndex = 207
        Me.btnBuscarProvincia.TabStop = False
        Me.btnBuscarProvincia.UseVisualStyleBackColor = False
        '
        'cbPais
        '
        Me.cbPais.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cbPais.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbPais.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPais.Location = New System.Drawing.Point(152, 96)
        Me.cbPais.Name = "cbPais"
        Me.cbPais.Size = New System.Drawing.Size(228, 21)
        Me.cbPais.TabIndex = 203
        '
        'btnBuscarPais
        '
        Me.btnBuscarPais.BackColor = System.Drawing.Color.White
        Me.btnBuscarPais.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarPais.Image = CType(resources.GetObject("btnBuscarPais.Image"), System.Drawing.Image)
        Me.btnBuscarPais.Location = New System.Drawing.Point(386, 96)
        Me.btnBuscarPais.Name = "btnBuscarPais"
        Me.btnBuscarPais.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarPais.TabIndex = 206
        Me.btnBuscarPais.TabStop = False
        Me.btnBuscarPais.UseVisualStyleBackColor = False
        '
        'cbPoblacion
        '
        Me.cbPoblacion.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cbPoblacion.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbPoblacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPoblacion.Location = New System.Drawing.Point(152, 150)
        Me.cbPoblacion.Name = "cbPoblacion"
        Me.cbPoblacion.Size = New System.Drawing.Size(421, 21)
        Me.cbPoblacion.TabIndex = 205
        '
        'btnBuscarPoblacion
        '
        Me.btnBuscarPoblacion.BackColor = System.Drawing.Color.White
        Me.btnBuscarPoblacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarPoblacion.Image = CType(resources.GetObject("btnBuscarPoblacion.Image"), System.Drawing.Image)
        Me.btnBuscarPoblacion.Location = New System.Drawing.Point(579, 149)
        Me.btnBuscarPoblacion.Name = "btnBuscarPoblacion"
        Me.btnBuscarPoblacion.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarPoblacion.TabIndex = 208
        Me.btnBuscarPoblacion.TabStop = False
        Me.btnBuscarPoblacion.UseVisualStyleBackColor = False
        '
        'btnProvincias
        '
        Me.btnProvincias.BackColor = System.Drawing.Color.White
        Me.btnProvincias.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProvincias.Image = CType(resources.GetObject("btnProvincias.Image"), System.Drawing.Image)
        Me.btnProvincias.Location = New System.Drawing.Point(419, 122)
        Me.btnProvincias.Name = "btnProvincias"
        Me.btnProvincias.Size = New System.Drawing.Size(27, 21)
        Me.btnProvincias.TabIndex = 213
        Me.btnProvincias.TabStop = False
        Me.btnProvincias.UseVisualStyleBackColor = False
        '
        'btnPaises
        '
        Me.btnPaises.BackColor = System.Drawing.Color.White
        Me.btnPaises.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPaises.Image = CType(resources.GetObject("btnPaises.Image"), System.Drawing.Image)
        Me.btnPaises.Location = New System.Drawing.Point(419, 96)
        Me.btnPaises.Name = "btnPaises"
        Me.btnPaises.Size = New System.Drawing.Size(27, 21)
        Me.btnPaises.TabIndex = 212
        Me.btnPaises.TabStop = False
        Me.btnPaises.UseVisualStyleBackColor = False
        '
        'btnPoblaciones
        '
        Me.btnPoblaciones.BackColor = System.Drawing.Color.White
        Me.btnPoblaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPoblaciones.Image = CType(resources.GetObject("btnPoblaciones.Image"), System.Drawing.Image)
        Me.btnPoblaciones.Location = New System.Drawing.Point(612, 149)
        Me.btnPoblaciones.Name = "btnPoblaciones"
        Me.btnPoblaciones.Size = New System.Drawing.Size(27, 21)
        Me.btnPoblaciones.TabIndex = 214
        Me.btnPoblaciones.TabStop = False
        Me.btnPoblaciones.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(11, 7)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(664, 621)
        Me.TabControl1.TabIndex = 215
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.btnProvincias)
        Me.TabPage1.Controls.Add(Me.txtNombre)
        Me.TabPage1.Controls.Add(Me.btnPaises)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.btnPoblaciones)
        Me.TabPage1.Controls.Add(Me.txtCif)
        Me.TabPage1.Controls.Add(Me.cbProvincia)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.txtTelefono)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.btnBuscarProvincia)
        Me.TabPage1.Controls.Add(Me.txtDireccion)
        Me.TabPage1.Controls.Add(Me.cbPais)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.btnBuscarPais)
        Me.TabPage1.Controls.Add(Me.txtCPostal)
        Me.TabPage1.Controls.Add(Me.cbPoblacion)
        Me.TabPage1.Controls.Add(Me.btnBuscarPoblacion)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(656, 595)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txtArchivo2)
        Me.TabPage2.Controls.Add(Me.btnAbrir2)
        Me.TabPage2.Controls.Add(Me.vista2)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.btnBorrar2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(656, 595)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Logo Aplicación"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'txtArchivo2
        '
        Me.txtArchivo2.BackColor = System.Drawing.SystemColors.Control
        Me.txtArchivo2.Location = New System.Drawing.Point(142, 15)
        Me.txtArchivo2.Name = "txtArchivo2"
        Me.txtArchivo2.ReadOnly = True
        Me.txtArchivo2.Size = New System.Drawing.Size(466, 21)
        Me.txtArchivo2.TabIndex = 188
        '
        'btnAbrir2
        '
        Me.btnAbrir2.Location = New System.Drawing.Point(18, 13)
        Me.btnAbrir2.Name = "btnAbrir2"
        Me.btnAbrir2.Size = New System.Drawing.Size(118, 23)
        Me.btnAbrir2.TabIndex = 189
        Me.btnAbrir2.Text = "Abrir Imagen"
        Me.btnAbrir2.UseVisualStyleBackColor = True
        '
        'vista2
        '
        Me.vista2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.vista2.Location = New System.Drawing.Point(142, 42)
        Me.vista2.Name = "vista2"
        Me.vista2.Size = New System.Drawing.Size(379, 118)
        Me.vista2.TabIndex = 190
        Me.vista2.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(52, 45)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 13)
        Me.Label9.TabIndex = 191
        Me.Label9.Text = "Vista Previa :"
        '
        'btnBorrar2
        '
        Me.btnBorrar2.BackColor = System.Drawing.Color.White
        Me.btnBorrar2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBorrar2.Image = CType(resources.GetObject("btnBorrar2.Image"), System.Drawing.Image)
        Me.btnBorrar2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBorrar2.Location = New System.Drawing.Point(527, 42)
        Me.btnBorrar2.Name = "btnBorrar2"
        Me.btnBorrar2.Size = New System.Drawing.Size(81, 37)
        Me.btnBorrar2.TabIndex = 192
        Me.btnBorrar2.Text = "Borrar Imagen"
        Me.btnBorrar2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBorrar2.UseVisualStyleBackColor = False
        '
        'Abrir2
        '
        Me.Abrir2.Filter = "Archivos jpg|*.jpg|Archivos Gif|*.gif|Archivos BMP|*.BMP"
        '
        'dlgDatosEmpresa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(683, 667)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgDatosEmpresa"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Datos Empresa"
        CType(Me.vista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.vista2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Abrir As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnAbrir As System.Windows.Forms.Button
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents txtArchivo As System.Windows.Forms.TextBox
    Friend WithEvents vista As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtTexto As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPie As System.Windows.Forms.TextBox
    Friend WithEvents btnBorrar As System.Windows.Forms.Button
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCif As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ckNombreComercialCliente As System.Windows.Forms.CheckBox
    Friend WithEvents txtTelefono As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtDireccion As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtCPostal As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbProvincia As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btnBuscarProvincia As System.Windows.Forms.Button
    Friend WithEvents cbPais As System.Windows.Forms.ComboBox
    Friend WithEvents btnBuscarPais As System.Windows.Forms.Button
    Friend WithEvents cbPoblacion As System.Windows.Forms.ComboBox
    Friend WithEvents btnBuscarPoblacion As System.Windows.Forms.Button
    Friend WithEvents btnProvincias As System.Windows.Forms.Button
    Friend WithEvents btnPaises As System.Windows.Forms.Button
    Friend WithEvents btnPoblaciones As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents txtArchivo2 As System.Windows.Forms.TextBox
    Friend WithEvents btnAbrir2 As System.Windows.Forms.Button
    Friend WithEvents vista2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnBorrar2 As System.Windows.Forms.Button
    Friend WithEvents Abrir2 As System.Windows.Forms.OpenFileDialog
End Class
