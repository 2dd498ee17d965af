<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgRepresentantes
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgRepresentantes))
    Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
    Me.Datos = New System.Windows.Forms.GroupBox
    Me.pComision = New System.Windows.Forms.Panel
    Me.txtComision = New System.Windows.Forms.TextBox
    Me.Label1 = New System.Windows.Forms.Label
    Me.Label12 = New System.Windows.Forms.Label
    Me.txtObservaciones = New System.Windows.Forms.TextBox
    Me.Label6 = New System.Windows.Forms.Label
    Me.txtNIF = New System.Windows.Forms.TextBox
    Me.Label11 = New System.Windows.Forms.Label
    Me.txtTelefono2 = New System.Windows.Forms.TextBox
    Me.txtWeb = New System.Windows.Forms.TextBox
    Me.Label20 = New System.Windows.Forms.Label
    Me.txtEMail = New System.Windows.Forms.TextBox
    Me.Label10 = New System.Windows.Forms.Label
    Me.txtTelefono = New System.Windows.Forms.TextBox
    Me.txtPais = New System.Windows.Forms.TextBox
    Me.txtProvincia = New System.Windows.Forms.TextBox
    Me.txtPoblacion = New System.Windows.Forms.TextBox
    Me.txtDireccion = New System.Windows.Forms.TextBox
    Me.txtFax = New System.Windows.Forms.TextBox
    Me.txtCPostal = New System.Windows.Forms.TextBox
    Me.Label9 = New System.Windows.Forms.Label
    Me.Label8 = New System.Windows.Forms.Label
    Me.Label7 = New System.Windows.Forms.Label
    Me.Label5 = New System.Windows.Forms.Label
    Me.Label4 = New System.Windows.Forms.Label
    Me.Label3 = New System.Windows.Forms.Label
    Me.Label2 = New System.Windows.Forms.Label
    Me.txtCodigo = New System.Windows.Forms.TextBox
    Me.Label19 = New System.Windows.Forms.Label
    Me.Label18 = New System.Windows.Forms.Label
    Me.txtDescripcion = New System.Windows.Forms.TextBox
    Me.Tabla1 = New System.Windows.Forms.GroupBox
    Me.Tabla = New System.Windows.Forms.ListView
    Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
    Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
    Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
    Me.btnCerrar = New System.Windows.Forms.ToolStripButton
    Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
    Me.btnNuevo = New System.Windows.Forms.ToolStripButton
    Me.btnModificar = New System.Windows.Forms.ToolStripButton
    Me.btnGuardar = New System.Windows.Forms.ToolStripButton
    Me.btnCancelar = New System.Windows.Forms.ToolStripButton
    Me.btnEliminar = New System.Windows.Forms.ToolStripButton
    Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
    Me.btnBuscar = New System.Windows.Forms.ToolStripButton
    Me.chCopiaPedido = New System.Windows.Forms.CheckBox
    Me.chCopiaAlbaran = New System.Windows.Forms.CheckBox
    Me.chCopiaFactura = New System.Windows.Forms.CheckBox
    Me.Datos.SuspendLayout()
    Me.pComision.SuspendLayout()
    Me.Tabla1.SuspendLayout()
    Me.ToolStrip1.SuspendLayout()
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
    Me.Datos.Controls.Add(Me.chCopiaFactura)
    Me.Datos.Controls.Add(Me.chCopiaAlbaran)
    Me.Datos.Controls.Add(Me.chCopiaPedido)
    Me.Datos.Controls.Add(Me.pComision)
    Me.Datos.Controls.Add(Me.txtObservaciones)
    Me.Datos.Controls.Add(Me.Label6)
    Me.Datos.Controls.Add(Me.txtNIF)
    Me.Datos.Controls.Add(Me.Label11)
    Me.Datos.Controls.Add(Me.txtTelefono2)
    Me.Datos.Controls.Add(Me.txtWeb)
    Me.Datos.Controls.Add(Me.Label20)
    Me.Datos.Controls.Add(Me.txtEMail)
    Me.Datos.Controls.Add(Me.Label10)
    Me.Datos.Controls.Add(Me.txtTelefono)
    Me.Datos.Controls.Add(Me.txtPais)
    Me.Datos.Controls.Add(Me.txtProvincia)
    Me.Datos.Controls.Add(Me.txtPoblacion)
    Me.Datos.Controls.Add(Me.txtDireccion)
    Me.Datos.Controls.Add(Me.txtFax)
    Me.Datos.Controls.Add(Me.txtCPostal)
    Me.Datos.Controls.Add(Me.Label9)
    Me.Datos.Controls.Add(Me.Label8)
    Me.Datos.Controls.Add(Me.Label7)
    Me.Datos.Controls.Add(Me.Label5)
    Me.Datos.Controls.Add(Me.Label4)
    Me.Datos.Controls.Add(Me.Label3)
    Me.Datos.Controls.Add(Me.Label2)
    Me.Datos.Controls.Add(Me.txtCodigo)
    Me.Datos.Controls.Add(Me.Label19)
    Me.Datos.Controls.Add(Me.Label18)
    Me.Datos.Controls.Add(Me.txtDescripcion)
    Me.Datos.Dock = System.Windows.Forms.DockStyle.Top
    Me.Datos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Datos.Location = New System.Drawing.Point(0, 25)
    Me.Datos.Name = "Datos"
    Me.Datos.Size = New System.Drawing.Size(660, 352)
    Me.Datos.TabIndex = 0
    Me.Datos.TabStop = False
    Me.Datos.Text = "Datos del representante"
    '
    'pComision
    '
    Me.pComision.Controls.Add(Me.txtComision)
    Me.pComision.Controls.Add(Me.Label1)
    Me.pComision.Controls.Add(Me.Label12)
    Me.pComision.Location = New System.Drawing.Point(435, 36)
    Me.pComision.Name = "pComision"
    Me.pComision.Size = New System.Drawing.Size(200, 38)
    Me.pComision.TabIndex = 209
    Me.pComision.Visible = False
    '
    'txtComision
    '
    Me.txtComision.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtComision.Location = New System.Drawing.Point(90, 8)
    Me.txtComision.MaxLength = 100
    Me.txtComision.Name = "txtComision"
    Me.txtComision.Size = New System.Drawing.Size(44, 21)
    Me.txtComision.TabIndex = 206
    Me.txtComision.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'Label1
    '
    Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.Location = New System.Drawing.Point(140, 10)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(17, 15)
    Me.Label1.TabIndex = 208
    Me.Label1.Text = "%"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label12
    '
    Me.Label12.AutoSize = True
    Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label12.Location = New System.Drawing.Point(15, 11)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(69, 13)
    Me.Label12.TabIndex = 207
    Me.Label12.Text = "Comisión :"
    Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtObservaciones
    '
    Me.txtObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtObservaciones.Location = New System.Drawing.Point(102, 291)
    Me.txtObservaciones.Multiline = True
    Me.txtObservaciones.Name = "txtObservaciones"
    Me.txtObservaciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.txtObservaciones.Size = New System.Drawing.Size(458, 48)
    Me.txtObservaciones.TabIndex = 13
    '
    'Label6
    '
    Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label6.Location = New System.Drawing.Point(3, 291)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(96, 15)
    Me.Label6.TabIndex = 187
    Me.Label6.Text = "Observaciones: :"
    Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtNIF
    '
    Me.txtNIF.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtNIF.Location = New System.Drawing.Point(102, 68)
    Me.txtNIF.MaxLength = 15
    Me.txtNIF.Name = "txtNIF"
    Me.txtNIF.Size = New System.Drawing.Size(90, 21)
    Me.txtNIF.TabIndex = 2
    '
    'Label11
    '
    Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label11.Location = New System.Drawing.Point(18, 72)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(80, 15)
    Me.Label11.TabIndex = 185
    Me.Label11.Text = "N.I.F./C.I.F.:"
    Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtTelefono2
    '
    Me.txtTelefono2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtTelefono2.Location = New System.Drawing.Point(245, 190)
    Me.txtTelefono2.MaxLength = 20
    Me.txtTelefono2.Name = "txtTelefono2"
    Me.txtTelefono2.Size = New System.Drawing.Size(139, 21)
    Me.txtTelefono2.TabIndex = 9
    '
    'txtWeb
    '
    Me.txtWeb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtWeb.Location = New System.Drawing.Point(102, 240)
    Me.txtWeb.MaxLength = 50
    Me.txtWeb.Name = "txtWeb"
    Me.txtWeb.Size = New System.Drawing.Size(458, 21)
    Me.txtWeb.TabIndex = 11
    '
    'Label20
    '
    Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label20.Location = New System.Drawing.Point(39, 243)
    Me.Label20.Name = "Label20"
    Me.Label20.Size = New System.Drawing.Size(60, 15)
    Me.Label20.TabIndex = 183
    Me.Label20.Text = "Web:"
    Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtEMail
    '
    Me.txtEMail.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtEMail.Location = New System.Drawing.Point(102, 265)
    Me.txtEMail.MaxLength = 50
    Me.txtEMail.Name = "txtEMail"
    Me.txtEMail.Size = New System.Drawing.Size(458, 21)
    Me.txtEMail.TabIndex = 12
    '
    'Label10
    '
    Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label10.Location = New System.Drawing.Point(38, 268)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(60, 15)
    Me.Label10.TabIndex = 182
    Me.Label10.Text = "E-Mail:"
    Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtTelefono
    '
    Me.txtTelefono.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtTelefono.Location = New System.Drawing.Point(102, 190)
    Me.txtTelefono.MaxLength = 20
    Me.txtTelefono.Name = "txtTelefono"
    Me.txtTelefono.Size = New System.Drawing.Size(139, 21)
    Me.txtTelefono.TabIndex = 8
    '
    'txtPais
    '
    Me.txtPais.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtPais.Location = New System.Drawing.Point(102, 165)
    Me.txtPais.MaxLength = 30
    Me.txtPais.Name = "txtPais"
    Me.txtPais.Size = New System.Drawing.Size(282, 21)
    Me.txtPais.TabIndex = 7
    '
    'txtProvincia
    '
    Me.txtProvincia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtProvincia.Location = New System.Drawing.Point(102, 140)
    Me.txtProvincia.MaxLength = 50
    Me.txtProvincia.Name = "txtProvincia"
    Me.txtProvincia.Size = New System.Drawing.Size(282, 21)
    Me.txtProvincia.TabIndex = 6
    '
    'txtPoblacion
    '
    Me.txtPoblacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtPoblacion.Location = New System.Drawing.Point(255, 116)
    Me.txtPoblacion.MaxLength = 50
    Me.txtPoblacion.Name = "txtPoblacion"
    Me.txtPoblacion.Size = New System.Drawing.Size(305, 21)
    Me.txtPoblacion.TabIndex = 5
    '
    'txtDireccion
    '
    Me.txtDireccion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtDireccion.Location = New System.Drawing.Point(102, 92)
    Me.txtDireccion.MaxLength = 50
    Me.txtDireccion.Name = "txtDireccion"
    Me.txtDireccion.Size = New System.Drawing.Size(458, 21)
    Me.txtDireccion.TabIndex = 3
    '
    'txtFax
    '
    Me.txtFax.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtFax.Location = New System.Drawing.Point(102, 215)
    Me.txtFax.MaxLength = 20
    Me.txtFax.Name = "txtFax"
    Me.txtFax.Size = New System.Drawing.Size(139, 21)
    Me.txtFax.TabIndex = 10
    '
    'txtCPostal
    '
    Me.txtCPostal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtCPostal.Location = New System.Drawing.Point(102, 116)
    Me.txtCPostal.MaxLength = 10
    Me.txtCPostal.Name = "txtCPostal"
    Me.txtCPostal.Size = New System.Drawing.Size(65, 21)
    Me.txtCPostal.TabIndex = 4
    '
    'Label9
    '
    Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label9.Location = New System.Drawing.Point(174, 119)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(75, 15)
    Me.Label9.TabIndex = 181
    Me.Label9.Text = "Población:"
    Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label8
    '
    Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label8.Location = New System.Drawing.Point(63, 218)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(35, 15)
    Me.Label8.TabIndex = 180
    Me.Label8.Text = "Fax:"
    Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label7
    '
    Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label7.Location = New System.Drawing.Point(28, 193)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(70, 15)
    Me.Label7.TabIndex = 179
    Me.Label7.Text = "Teléfono:"
    Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label5
    '
    Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label5.Location = New System.Drawing.Point(57, 168)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(40, 15)
    Me.Label5.TabIndex = 178
    Me.Label5.Text = "País:"
    Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label4
    '
    Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label4.Location = New System.Drawing.Point(23, 143)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(75, 15)
    Me.Label4.TabIndex = 177
    Me.Label4.Text = "Provincia:"
    Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label3
    '
    Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label3.Location = New System.Drawing.Point(28, 119)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(70, 15)
    Me.Label3.TabIndex = 176
    Me.Label3.Text = "C. Postal:"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label2
    '
    Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.Location = New System.Drawing.Point(23, 95)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(75, 15)
    Me.Label2.TabIndex = 175
    Me.Label2.Text = "Dirección:"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtCodigo
    '
    Me.txtCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtCodigo.Location = New System.Drawing.Point(102, 20)
    Me.txtCodigo.MaxLength = 2
    Me.txtCodigo.Name = "txtCodigo"
    Me.txtCodigo.Size = New System.Drawing.Size(26, 21)
    Me.txtCodigo.TabIndex = 0
    '
    'Label19
    '
    Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label19.Location = New System.Drawing.Point(34, 23)
    Me.Label19.Name = "Label19"
    Me.Label19.Size = New System.Drawing.Size(65, 15)
    Me.Label19.TabIndex = 98
    Me.Label19.Text = "Código :"
    Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label18
    '
    Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label18.Location = New System.Drawing.Point(28, 47)
    Me.Label18.Name = "Label18"
    Me.Label18.Size = New System.Drawing.Size(71, 15)
    Me.Label18.TabIndex = 91
    Me.Label18.Text = "Nombre :"
    Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtDescripcion
    '
    Me.txtDescripcion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtDescripcion.Location = New System.Drawing.Point(102, 44)
    Me.txtDescripcion.MaxLength = 100
    Me.txtDescripcion.Name = "txtDescripcion"
    Me.txtDescripcion.Size = New System.Drawing.Size(270, 21)
    Me.txtDescripcion.TabIndex = 1
    '
    'Tabla1
    '
    Me.Tabla1.Controls.Add(Me.Tabla)
    Me.Tabla1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Tabla1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Tabla1.Location = New System.Drawing.Point(0, 377)
    Me.Tabla1.Name = "Tabla1"
    Me.Tabla1.Size = New System.Drawing.Size(660, 232)
    Me.Tabla1.TabIndex = 1
    Me.Tabla1.TabStop = False
    Me.Tabla1.Text = "Listado de Representantes"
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
    Me.Tabla.Size = New System.Drawing.Size(654, 212)
    Me.Tabla.TabIndex = 0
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
    Me.ColumnHeader2.Width = 400
    '
    'ToolStrip1
    '
    Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar, Me.btnEliminar, Me.ToolStripSeparator2, Me.btnBuscar})
    Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
    Me.ToolStrip1.Name = "ToolStrip1"
    Me.ToolStrip1.Size = New System.Drawing.Size(660, 25)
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
    'chCopiaPedido
    '
    Me.chCopiaPedido.AutoSize = True
    Me.chCopiaPedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chCopiaPedido.Location = New System.Drawing.Point(406, 145)
    Me.chCopiaPedido.Name = "chCopiaPedido"
    Me.chCopiaPedido.Size = New System.Drawing.Size(159, 17)
    Me.chCopiaPedido.TabIndex = 210
    Me.chCopiaPedido.Text = "Enviar Copia de Pedido"
    Me.chCopiaPedido.UseVisualStyleBackColor = True
    '
    'chCopiaAlbaran
    '
    Me.chCopiaAlbaran.AutoSize = True
    Me.chCopiaAlbaran.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chCopiaAlbaran.Location = New System.Drawing.Point(406, 170)
    Me.chCopiaAlbaran.Name = "chCopiaAlbaran"
    Me.chCopiaAlbaran.Size = New System.Drawing.Size(169, 17)
    Me.chCopiaAlbaran.TabIndex = 211
    Me.chCopiaAlbaran.Text = "Enviar Copia de  Albarán"
    Me.chCopiaAlbaran.UseVisualStyleBackColor = True
    '
    'chCopiaFactura
    '
    Me.chCopiaFactura.AutoSize = True
    Me.chCopiaFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chCopiaFactura.Location = New System.Drawing.Point(406, 194)
    Me.chCopiaFactura.Name = "chCopiaFactura"
    Me.chCopiaFactura.Size = New System.Drawing.Size(163, 17)
    Me.chCopiaFactura.TabIndex = 212
    Me.chCopiaFactura.Text = "Enviar Copia de Factura"
    Me.chCopiaFactura.UseVisualStyleBackColor = True
    '
    'dlgRepresentantes
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
    Me.ClientSize = New System.Drawing.Size(660, 609)
    Me.ControlBox = False
    Me.Controls.Add(Me.Tabla1)
    Me.Controls.Add(Me.Datos)
    Me.Controls.Add(Me.ToolStrip1)
    Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.KeyPreview = True
    Me.Name = "dlgRepresentantes"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Representantes"
    Me.Datos.ResumeLayout(False)
    Me.Datos.PerformLayout()
    Me.pComision.ResumeLayout(False)
    Me.pComision.PerformLayout()
    Me.Tabla1.ResumeLayout(False)
    Me.ToolStrip1.ResumeLayout(False)
    Me.ToolStrip1.PerformLayout()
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
  Friend WithEvents txtTelefono2 As System.Windows.Forms.TextBox
  Friend WithEvents txtWeb As System.Windows.Forms.TextBox
  Friend WithEvents Label20 As System.Windows.Forms.Label
  Friend WithEvents txtEMail As System.Windows.Forms.TextBox
  Friend WithEvents Label10 As System.Windows.Forms.Label
  Friend WithEvents txtTelefono As System.Windows.Forms.TextBox
  Friend WithEvents txtPais As System.Windows.Forms.TextBox
  Friend WithEvents txtProvincia As System.Windows.Forms.TextBox
  Friend WithEvents txtPoblacion As System.Windows.Forms.TextBox
  Friend WithEvents txtDireccion As System.Windows.Forms.TextBox
  Friend WithEvents txtFax As System.Windows.Forms.TextBox
  Friend WithEvents txtCPostal As System.Windows.Forms.TextBox
  Friend WithEvents Label9 As System.Windows.Forms.Label
  Friend WithEvents Label8 As System.Windows.Forms.Label
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents txtNIF As System.Windows.Forms.TextBox
  Friend WithEvents Label11 As System.Windows.Forms.Label
  Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label12 As System.Windows.Forms.Label
  Friend WithEvents txtComision As System.Windows.Forms.TextBox
  Friend WithEvents pComision As System.Windows.Forms.Panel
  Friend WithEvents chCopiaFactura As System.Windows.Forms.CheckBox
  Friend WithEvents chCopiaAlbaran As System.Windows.Forms.CheckBox
  Friend WithEvents chCopiaPedido As System.Windows.Forms.CheckBox
End Class
