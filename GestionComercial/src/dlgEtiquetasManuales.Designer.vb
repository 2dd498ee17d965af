<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgEtiquetasManuales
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgEtiquetasManuales))
        Me.gbCliente = New System.Windows.Forms.GroupBox
        Me.txtCodPostal = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cbProvincia = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.btnBuscarProvincia = New System.Windows.Forms.Button
        Me.btnProvincias = New System.Windows.Forms.Button
        Me.cbPais = New System.Windows.Forms.ComboBox
        Me.btnBuscarPais = New System.Windows.Forms.Button
        Me.btnPaises = New System.Windows.Forms.Button
        Me.cbPoblacion = New System.Windows.Forms.ComboBox
        Me.btnBuscarPoblacion = New System.Windows.Forms.Button
        Me.btnPoblaciones = New System.Windows.Forms.Button
        Me.numEtiqueta = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtNumEtiq = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtNumBultos = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtAgencia = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtMercancia = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDestinatario = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.cbDirecciones = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.btnBuscar = New System.Windows.Forms.Button
        Me.btnClientes = New System.Windows.Forms.Button
        Me.txtNCliente = New System.Windows.Forms.TextBox
        Me.lblNombre = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.gbCliente.SuspendLayout()
        CType(Me.numEtiqueta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbCliente
        '
        Me.gbCliente.Controls.Add(Me.txtCodPostal)
        Me.gbCliente.Controls.Add(Me.Label7)
        Me.gbCliente.Controls.Add(Me.cbProvincia)
        Me.gbCliente.Controls.Add(Me.Label11)
        Me.gbCliente.Controls.Add(Me.Label12)
        Me.gbCliente.Controls.Add(Me.Label13)
        Me.gbCliente.Controls.Add(Me.btnBuscarProvincia)
        Me.gbCliente.Controls.Add(Me.btnProvincias)
        Me.gbCliente.Controls.Add(Me.cbPais)
        Me.gbCliente.Controls.Add(Me.btnBuscarPais)
        Me.gbCliente.Controls.Add(Me.btnPaises)
        Me.gbCliente.Controls.Add(Me.cbPoblacion)
        Me.gbCliente.Controls.Add(Me.btnBuscarPoblacion)
        Me.gbCliente.Controls.Add(Me.btnPoblaciones)
        Me.gbCliente.Controls.Add(Me.numEtiqueta)
        Me.gbCliente.Controls.Add(Me.Label5)
        Me.gbCliente.Controls.Add(Me.txtNumEtiq)
        Me.gbCliente.Controls.Add(Me.Label4)
        Me.gbCliente.Controls.Add(Me.txtNumBultos)
        Me.gbCliente.Controls.Add(Me.Label3)
        Me.gbCliente.Controls.Add(Me.txtAgencia)
        Me.gbCliente.Controls.Add(Me.Label2)
        Me.gbCliente.Controls.Add(Me.txtMercancia)
        Me.gbCliente.Controls.Add(Me.Label1)
        Me.gbCliente.Controls.Add(Me.txtDestinatario)
        Me.gbCliente.Controls.Add(Me.Label17)
        Me.gbCliente.Controls.Add(Me.cbDirecciones)
        Me.gbCliente.Controls.Add(Me.Label9)
        Me.gbCliente.Controls.Add(Me.btnBuscar)
        Me.gbCliente.Controls.Add(Me.btnClientes)
        Me.gbCliente.Controls.Add(Me.txtNCliente)
        Me.gbCliente.Controls.Add(Me.lblNombre)
        Me.gbCliente.Controls.Add(Me.Label6)
        Me.gbCliente.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbCliente.Location = New System.Drawing.Point(0, 0)
        Me.gbCliente.Name = "gbCliente"
        Me.gbCliente.Size = New System.Drawing.Size(829, 235)
        Me.gbCliente.TabIndex = 1
        Me.gbCliente.TabStop = False
        Me.gbCliente.Text = "Datos del Cliente"
        '
        'txtCodPostal
        '
        Me.txtCodPostal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodPostal.Location = New System.Drawing.Point(147, 149)
        Me.txtCodPostal.MaxLength = 20
        Me.txtCodPostal.Name = "txtCodPostal"
        Me.txtCodPostal.Size = New System.Drawing.Size(75, 21)
        Me.txtCodPostal.TabIndex = 231
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(63, 151)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 15)
        Me.Label7.TabIndex = 241
        Me.Label7.Text = "Cód. Postal :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbProvincia
        '
        Me.cbProvincia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbProvincia.Location = New System.Drawing.Point(470, 99)
        Me.cbProvincia.Name = "cbProvincia"
        Me.cbProvincia.Size = New System.Drawing.Size(264, 21)
        Me.cbProvincia.TabIndex = 229
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(403, 102)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 15)
        Me.Label11.TabIndex = 238
        Me.Label11.Text = "Provincia:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(102, 102)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 15)
        Me.Label12.TabIndex = 239
        Me.Label12.Text = "País :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(64, 126)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(77, 15)
        Me.Label13.TabIndex = 240
        Me.Label13.Text = "Población :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnBuscarProvincia
        '
        Me.btnBuscarProvincia.BackColor = System.Drawing.Color.White
        Me.btnBuscarProvincia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarProvincia.Image = CType(resources.GetObject("btnBuscarProvincia.Image"), System.Drawing.Image)
        Me.btnBuscarProvincia.Location = New System.Drawing.Point(740, 100)
        Me.btnBuscarProvincia.Name = "btnBuscarProvincia"
        Me.btnBuscarProvincia.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarProvincia.TabIndex = 234
        Me.btnBuscarProvincia.TabStop = False
        Me.btnBuscarProvincia.UseVisualStyleBackColor = False
        '
        'btnProvincias
        '
        Me.btnProvincias.BackColor = System.Drawing.Color.White
        Me.btnProvincias.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProvincias.Image = CType(resources.GetObject("btnProvincias.Image"), System.Drawing.Image)
        Me.btnProvincias.Location = New System.Drawing.Point(773, 100)
        Me.btnProvincias.Name = "btnProvincias"
        Me.btnProvincias.Size = New System.Drawing.Size(27, 21)
        Me.btnProvincias.TabIndex = 235
        Me.btnProvincias.TabStop = False
        Me.btnProvincias.UseVisualStyleBackColor = False
        '
        'cbPais
        '
        Me.cbPais.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPais.Location = New System.Drawing.Point(147, 99)
        Me.cbPais.Name = "cbPais"
        Me.cbPais.Size = New System.Drawing.Size(196, 21)
        Me.cbPais.TabIndex = 228
        '
        'btnBuscarPais
        '
        Me.btnBuscarPais.BackColor = System.Drawing.Color.White
        Me.btnBuscarPais.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarPais.Image = CType(resources.GetObject("btnBuscarPais.Image"), System.Drawing.Image)
        Me.btnBuscarPais.Location = New System.Drawing.Point(346, 100)
        Me.btnBuscarPais.Name = "btnBuscarPais"
        Me.btnBuscarPais.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarPais.TabIndex = 232
        Me.btnBuscarPais.TabStop = False
        Me.btnBuscarPais.UseVisualStyleBackColor = False
        '
        'btnPaises
        '
        Me.btnPaises.BackColor = System.Drawing.Color.White
        Me.btnPaises.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPaises.Image = CType(resources.GetObject("btnPaises.Image"), System.Drawing.Image)
        Me.btnPaises.Location = New System.Drawing.Point(376, 100)
        Me.btnPaises.Name = "btnPaises"
        Me.btnPaises.Size = New System.Drawing.Size(27, 21)
        Me.btnPaises.TabIndex = 233
        Me.btnPaises.TabStop = False
        Me.btnPaises.UseVisualStyleBackColor = False
        '
        'cbPoblacion
        '
        Me.cbPoblacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPoblacion.Location = New System.Drawing.Point(147, 124)
        Me.cbPoblacion.Name = "cbPoblacion"
        Me.cbPoblacion.Size = New System.Drawing.Size(587, 21)
        Me.cbPoblacion.TabIndex = 230
        '
        'btnBuscarPoblacion
        '
        Me.btnBuscarPoblacion.BackColor = System.Drawing.Color.White
        Me.btnBuscarPoblacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarPoblacion.Image = CType(resources.GetObject("btnBuscarPoblacion.Image"), System.Drawing.Image)
        Me.btnBuscarPoblacion.Location = New System.Drawing.Point(740, 123)
        Me.btnBuscarPoblacion.Name = "btnBuscarPoblacion"
        Me.btnBuscarPoblacion.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarPoblacion.TabIndex = 236
        Me.btnBuscarPoblacion.TabStop = False
        Me.btnBuscarPoblacion.UseVisualStyleBackColor = False
        '
        'btnPoblaciones
        '
        Me.btnPoblaciones.BackColor = System.Drawing.Color.White
        Me.btnPoblaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPoblaciones.Image = CType(resources.GetObject("btnPoblaciones.Image"), System.Drawing.Image)
        Me.btnPoblaciones.Location = New System.Drawing.Point(773, 123)
        Me.btnPoblaciones.Name = "btnPoblaciones"
        Me.btnPoblaciones.Size = New System.Drawing.Size(27, 21)
        Me.btnPoblaciones.TabIndex = 237
        Me.btnPoblaciones.TabStop = False
        Me.btnPoblaciones.UseVisualStyleBackColor = False
        '
        'numEtiqueta
        '
        Me.numEtiqueta.Location = New System.Drawing.Point(727, 202)
        Me.numEtiqueta.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numEtiqueta.Name = "numEtiqueta"
        Me.numEtiqueta.Size = New System.Drawing.Size(40, 21)
        Me.numEtiqueta.TabIndex = 225
        Me.numEtiqueta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numEtiqueta.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(582, 202)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(138, 18)
        Me.Label5.TabIndex = 224
        Me.Label5.Text = "Nº Etiqueta de inicio:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNumEtiq
        '
        Me.txtNumEtiq.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumEtiq.Location = New System.Drawing.Point(726, 174)
        Me.txtNumEtiq.MaxLength = 100
        Me.txtNumEtiq.Name = "txtNumEtiq"
        Me.txtNumEtiq.Size = New System.Drawing.Size(41, 21)
        Me.txtNumEtiq.TabIndex = 221
        Me.txtNumEtiq.Text = "1"
        Me.txtNumEtiq.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(654, 178)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 15)
        Me.Label4.TabIndex = 222
        Me.Label4.Text = "Nº Etiq:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNumBultos
        '
        Me.txtNumBultos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumBultos.Location = New System.Drawing.Point(578, 174)
        Me.txtNumBultos.MaxLength = 100
        Me.txtNumBultos.Name = "txtNumBultos"
        Me.txtNumBultos.Size = New System.Drawing.Size(41, 21)
        Me.txtNumBultos.TabIndex = 219
        Me.txtNumBultos.Text = "1"
        Me.txtNumBultos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(498, 178)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 15)
        Me.Label3.TabIndex = 220
        Me.Label3.Text = "Nº Bultos :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAgencia
        '
        Me.txtAgencia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgencia.Location = New System.Drawing.Point(578, 149)
        Me.txtAgencia.MaxLength = 100
        Me.txtAgencia.Name = "txtAgencia"
        Me.txtAgencia.Size = New System.Drawing.Size(189, 21)
        Me.txtAgencia.TabIndex = 217
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(495, 151)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 15)
        Me.Label2.TabIndex = 218
        Me.Label2.Text = "Agencia :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMercancia
        '
        Me.txtMercancia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMercancia.Location = New System.Drawing.Point(310, 149)
        Me.txtMercancia.MaxLength = 100
        Me.txtMercancia.Name = "txtMercancia"
        Me.txtMercancia.Size = New System.Drawing.Size(172, 21)
        Me.txtMercancia.TabIndex = 215
        Me.txtMercancia.Text = "TEJIDOS"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(230, 153)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 15)
        Me.Label1.TabIndex = 216
        Me.Label1.Text = "Mercancia :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDestinatario
        '
        Me.txtDestinatario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDestinatario.Location = New System.Drawing.Point(147, 74)
        Me.txtDestinatario.MaxLength = 100
        Me.txtDestinatario.Name = "txtDestinatario"
        Me.txtDestinatario.Size = New System.Drawing.Size(482, 21)
        Me.txtDestinatario.TabIndex = 213
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(2, 76)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(139, 15)
        Me.Label17.TabIndex = 214
        Me.Label17.Text = "Nombre Destinatario :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbDirecciones
        '
        Me.cbDirecciones.FormattingEnabled = True
        Me.cbDirecciones.Location = New System.Drawing.Point(147, 47)
        Me.cbDirecciones.Name = "cbDirecciones"
        Me.cbDirecciones.Size = New System.Drawing.Size(482, 21)
        Me.cbDirecciones.TabIndex = 160
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(34, 49)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(107, 15)
        Me.Label9.TabIndex = 161
        Me.Label9.Text = "Direcc. Entrega :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnBuscar
        '
        Me.btnBuscar.BackColor = System.Drawing.Color.White
        Me.btnBuscar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.Location = New System.Drawing.Point(652, 20)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscar.TabIndex = 1
        Me.btnBuscar.UseVisualStyleBackColor = False
        '
        'btnClientes
        '
        Me.btnClientes.BackColor = System.Drawing.Color.White
        Me.btnClientes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClientes.Image = CType(resources.GetObject("btnClientes.Image"), System.Drawing.Image)
        Me.btnClientes.Location = New System.Drawing.Point(685, 20)
        Me.btnClientes.Name = "btnClientes"
        Me.btnClientes.Size = New System.Drawing.Size(27, 21)
        Me.btnClientes.TabIndex = 2
        Me.btnClientes.TabStop = False
        Me.btnClientes.UseVisualStyleBackColor = False
        '
        'txtNCliente
        '
        Me.txtNCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNCliente.Location = New System.Drawing.Point(147, 20)
        Me.txtNCliente.MaxLength = 6
        Me.txtNCliente.Name = "txtNCliente"
        Me.txtNCliente.Size = New System.Drawing.Size(69, 21)
        Me.txtNCliente.TabIndex = 0
        '
        'lblNombre
        '
        Me.lblNombre.BackColor = System.Drawing.SystemColors.Info
        Me.lblNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.Location = New System.Drawing.Point(219, 20)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(427, 21)
        Me.lblNombre.TabIndex = 113
        Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(129, 15)
        Me.Label6.TabIndex = 112
        Me.Label6.Text = "Cód. Cliente :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(715, 256)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 7
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(624, 256)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 8
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'dlgEtiquetasManuales
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(829, 295)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.gbCliente)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "dlgEtiquetasManuales"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Etiquetas Envio"
        Me.gbCliente.ResumeLayout(False)
        Me.gbCliente.PerformLayout()
        CType(Me.numEtiqueta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbCliente As System.Windows.Forms.GroupBox
    Friend WithEvents btnBuscar As System.Windows.Forms.Button
    Friend WithEvents btnClientes As System.Windows.Forms.Button
    Friend WithEvents txtNCliente As System.Windows.Forms.TextBox
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbDirecciones As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtDestinatario As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtAgencia As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtMercancia As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents txtNumBultos As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNumEtiq As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents numEtiqueta As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCodPostal As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cbProvincia As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnBuscarProvincia As System.Windows.Forms.Button
    Friend WithEvents btnProvincias As System.Windows.Forms.Button
    Friend WithEvents cbPais As System.Windows.Forms.ComboBox
    Friend WithEvents btnBuscarPais As System.Windows.Forms.Button
    Friend WithEvents btnPaises As System.Windows.Forms.Button
    Friend WithEvents cbPoblacion As System.Windows.Forms.ComboBox
    Friend WithEvents btnBuscarPoblacion As System.Windows.Forms.Button
    Friend WithEvents btnPoblaciones As System.Windows.Forms.Button
End Class
