<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgFiltroClientes
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgFiltroClientes))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cbTipoCliente = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbOrden = New System.Windows.Forms.ComboBox
        Me.cbProvincia = New System.Windows.Forms.ComboBox
        Me.lbProvincia = New System.Windows.Forms.Label
        Me.lbPais = New System.Windows.Forms.Label
        Me.lbPoblacion = New System.Windows.Forms.Label
        Me.cbPais = New System.Windows.Forms.ComboBox
        Me.cbPoblacion = New System.Windows.Forms.ComboBox
        Me.chRepresentante2 = New System.Windows.Forms.CheckBox
        Me.btnBuscarRepresentante2 = New System.Windows.Forms.Button
        Me.txtRepresentante2 = New System.Windows.Forms.TextBox
        Me.chPoblacion = New System.Windows.Forms.CheckBox
        Me.txtNombre = New System.Windows.Forms.TextBox
        Me.chTarifa = New System.Windows.Forms.CheckBox
        Me.btnBuscaTarifa = New System.Windows.Forms.Button
        Me.txtTarifa = New System.Windows.Forms.TextBox
        Me.chRepresentante = New System.Windows.Forms.CheckBox
        Me.btnBuscarRepresentante = New System.Windows.Forms.Button
        Me.txtRepresentante = New System.Windows.Forms.TextBox
        Me.chNombre = New System.Windows.Forms.CheckBox
        Me.chTipo = New System.Windows.Forms.CheckBox
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.chTipoIva = New System.Windows.Forms.CheckBox
        Me.cbTipoIVA = New System.Windows.Forms.ComboBox
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbTipoIVA)
        Me.GroupBox2.Controls.Add(Me.chTipoIva)
        Me.GroupBox2.Controls.Add(Me.cbTipoCliente)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.cbOrden)
        Me.GroupBox2.Controls.Add(Me.cbProvincia)
        Me.GroupBox2.Controls.Add(Me.lbProvincia)
        Me.GroupBox2.Controls.Add(Me.lbPais)
        Me.GroupBox2.Controls.Add(Me.lbPoblacion)
        Me.GroupBox2.Controls.Add(Me.cbPais)
        Me.GroupBox2.Controls.Add(Me.cbPoblacion)
        Me.GroupBox2.Controls.Add(Me.chRepresentante2)
        Me.GroupBox2.Controls.Add(Me.btnBuscarRepresentante2)
        Me.GroupBox2.Controls.Add(Me.txtRepresentante2)
        Me.GroupBox2.Controls.Add(Me.chPoblacion)
        Me.GroupBox2.Controls.Add(Me.txtNombre)
        Me.GroupBox2.Controls.Add(Me.chTarifa)
        Me.GroupBox2.Controls.Add(Me.btnBuscaTarifa)
        Me.GroupBox2.Controls.Add(Me.txtTarifa)
        Me.GroupBox2.Controls.Add(Me.chRepresentante)
        Me.GroupBox2.Controls.Add(Me.btnBuscarRepresentante)
        Me.GroupBox2.Controls.Add(Me.txtRepresentante)
        Me.GroupBox2.Controls.Add(Me.chNombre)
        Me.GroupBox2.Controls.Add(Me.chTipo)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(6, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(656, 271)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filtro"
        '
        'cbTipoCliente
        '
        Me.cbTipoCliente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoCliente.FormattingEnabled = True
        Me.cbTipoCliente.Location = New System.Drawing.Point(134, 179)
        Me.cbTipoCliente.Name = "cbTipoCliente"
        Me.cbTipoCliente.Size = New System.Drawing.Size(399, 21)
        Me.cbTipoCliente.TabIndex = 269
        Me.cbTipoCliente.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(389, 242)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 195
        Me.Label1.Text = "Ordenar Por :"
        '
        'cbOrden
        '
        Me.cbOrden.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOrden.FormattingEnabled = True
        Me.cbOrden.Items.AddRange(New Object() {"Código", "Nombre"})
        Me.cbOrden.Location = New System.Drawing.Point(481, 239)
        Me.cbOrden.Name = "cbOrden"
        Me.cbOrden.Size = New System.Drawing.Size(149, 21)
        Me.cbOrden.TabIndex = 194
        '
        'cbProvincia
        '
        Me.cbProvincia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbProvincia.Location = New System.Drawing.Point(403, 44)
        Me.cbProvincia.Name = "cbProvincia"
        Me.cbProvincia.Size = New System.Drawing.Size(227, 21)
        Me.cbProvincia.TabIndex = 189
        Me.cbProvincia.Visible = False
        '
        'lbProvincia
        '
        Me.lbProvincia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProvincia.Location = New System.Drawing.Point(326, 47)
        Me.lbProvincia.Name = "lbProvincia"
        Me.lbProvincia.Size = New System.Drawing.Size(71, 15)
        Me.lbProvincia.TabIndex = 191
        Me.lbProvincia.Text = "Provincia:"
        Me.lbProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbProvincia.Visible = False
        '
        'lbPais
        '
        Me.lbPais.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPais.Location = New System.Drawing.Point(98, 47)
        Me.lbPais.Name = "lbPais"
        Me.lbPais.Size = New System.Drawing.Size(34, 15)
        Me.lbPais.TabIndex = 192
        Me.lbPais.Text = "País"
        Me.lbPais.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbPais.Visible = False
        '
        'lbPoblacion
        '
        Me.lbPoblacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPoblacion.Location = New System.Drawing.Point(69, 73)
        Me.lbPoblacion.Name = "lbPoblacion"
        Me.lbPoblacion.Size = New System.Drawing.Size(63, 15)
        Me.lbPoblacion.TabIndex = 193
        Me.lbPoblacion.Text = "Población"
        Me.lbPoblacion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbPoblacion.Visible = False
        '
        'cbPais
        '
        Me.cbPais.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPais.Location = New System.Drawing.Point(134, 44)
        Me.cbPais.Name = "cbPais"
        Me.cbPais.Size = New System.Drawing.Size(186, 21)
        Me.cbPais.TabIndex = 188
        Me.cbPais.Visible = False
        '
        'cbPoblacion
        '
        Me.cbPoblacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPoblacion.Location = New System.Drawing.Point(134, 71)
        Me.cbPoblacion.Name = "cbPoblacion"
        Me.cbPoblacion.Size = New System.Drawing.Size(496, 21)
        Me.cbPoblacion.TabIndex = 190
        Me.cbPoblacion.Visible = False
        '
        'chRepresentante2
        '
        Me.chRepresentante2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chRepresentante2.Location = New System.Drawing.Point(21, 153)
        Me.chRepresentante2.Name = "chRepresentante2"
        Me.chRepresentante2.Size = New System.Drawing.Size(111, 18)
        Me.chRepresentante2.TabIndex = 187
        Me.chRepresentante2.Text = "Sub Agente"
        '
        'btnBuscarRepresentante2
        '
        Me.btnBuscarRepresentante2.BackColor = System.Drawing.Color.White
        Me.btnBuscarRepresentante2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarRepresentante2.Image = CType(resources.GetObject("btnBuscarRepresentante2.Image"), System.Drawing.Image)
        Me.btnBuscarRepresentante2.Location = New System.Drawing.Point(603, 152)
        Me.btnBuscarRepresentante2.Name = "btnBuscarRepresentante2"
        Me.btnBuscarRepresentante2.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarRepresentante2.TabIndex = 186
        Me.btnBuscarRepresentante2.UseVisualStyleBackColor = False
        Me.btnBuscarRepresentante2.Visible = False
        '
        'txtRepresentante2
        '
        Me.txtRepresentante2.Location = New System.Drawing.Point(134, 152)
        Me.txtRepresentante2.MaxLength = 150
        Me.txtRepresentante2.Name = "txtRepresentante2"
        Me.txtRepresentante2.Size = New System.Drawing.Size(463, 21)
        Me.txtRepresentante2.TabIndex = 185
        Me.txtRepresentante2.Visible = False
        '
        'chPoblacion
        '
        Me.chPoblacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chPoblacion.Location = New System.Drawing.Point(21, 47)
        Me.chPoblacion.Name = "chPoblacion"
        Me.chPoblacion.Size = New System.Drawing.Size(82, 15)
        Me.chPoblacion.TabIndex = 182
        Me.chPoblacion.Text = "Población"
        '
        'txtNombre
        '
        Me.txtNombre.Location = New System.Drawing.Point(134, 17)
        Me.txtNombre.MaxLength = 150
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(496, 21)
        Me.txtNombre.TabIndex = 178
        Me.txtNombre.Visible = False
        '
        'chTarifa
        '
        Me.chTarifa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chTarifa.Location = New System.Drawing.Point(21, 99)
        Me.chTarifa.Name = "chTarifa"
        Me.chTarifa.Size = New System.Drawing.Size(111, 18)
        Me.chTarifa.TabIndex = 177
        Me.chTarifa.Text = "Tarifa"
        '
        'btnBuscaTarifa
        '
        Me.btnBuscaTarifa.BackColor = System.Drawing.Color.White
        Me.btnBuscaTarifa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscaTarifa.Image = CType(resources.GetObject("btnBuscaTarifa.Image"), System.Drawing.Image)
        Me.btnBuscaTarifa.Location = New System.Drawing.Point(603, 98)
        Me.btnBuscaTarifa.Name = "btnBuscaTarifa"
        Me.btnBuscaTarifa.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscaTarifa.TabIndex = 176
        Me.btnBuscaTarifa.UseVisualStyleBackColor = False
        Me.btnBuscaTarifa.Visible = False
        '
        'txtTarifa
        '
        Me.txtTarifa.Location = New System.Drawing.Point(134, 98)
        Me.txtTarifa.MaxLength = 150
        Me.txtTarifa.Name = "txtTarifa"
        Me.txtTarifa.Size = New System.Drawing.Size(463, 21)
        Me.txtTarifa.TabIndex = 175
        Me.txtTarifa.Visible = False
        '
        'chRepresentante
        '
        Me.chRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chRepresentante.Location = New System.Drawing.Point(21, 126)
        Me.chRepresentante.Name = "chRepresentante"
        Me.chRepresentante.Size = New System.Drawing.Size(111, 18)
        Me.chRepresentante.TabIndex = 174
        Me.chRepresentante.Text = "Agente"
        '
        'btnBuscarRepresentante
        '
        Me.btnBuscarRepresentante.BackColor = System.Drawing.Color.White
        Me.btnBuscarRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarRepresentante.Image = CType(resources.GetObject("btnBuscarRepresentante.Image"), System.Drawing.Image)
        Me.btnBuscarRepresentante.Location = New System.Drawing.Point(603, 125)
        Me.btnBuscarRepresentante.Name = "btnBuscarRepresentante"
        Me.btnBuscarRepresentante.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarRepresentante.TabIndex = 173
        Me.btnBuscarRepresentante.UseVisualStyleBackColor = False
        Me.btnBuscarRepresentante.Visible = False
        '
        'txtRepresentante
        '
        Me.txtRepresentante.Location = New System.Drawing.Point(134, 125)
        Me.txtRepresentante.MaxLength = 150
        Me.txtRepresentante.Name = "txtRepresentante"
        Me.txtRepresentante.Size = New System.Drawing.Size(463, 21)
        Me.txtRepresentante.TabIndex = 172
        Me.txtRepresentante.Visible = False
        '
        'chNombre
        '
        Me.chNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chNombre.Location = New System.Drawing.Point(21, 20)
        Me.chNombre.Name = "chNombre"
        Me.chNombre.Size = New System.Drawing.Size(99, 15)
        Me.chNombre.TabIndex = 0
        Me.chNombre.Text = "Nombre"
        '
        'chTipo
        '
        Me.chTipo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chTipo.Location = New System.Drawing.Point(21, 180)
        Me.chTipo.Name = "chTipo"
        Me.chTipo.Size = New System.Drawing.Size(122, 18)
        Me.chTipo.TabIndex = 270
        Me.chTipo.Text = "Tipo de Cliente"
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(525, 279)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(111, 36)
        Me.btnAceptar.TabIndex = 182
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
        Me.btnCancelar.Location = New System.Drawing.Point(6, 279)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(103, 36)
        Me.btnCancelar.TabIndex = 183
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'chTipoIva
        '
        Me.chTipoIva.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chTipoIva.Location = New System.Drawing.Point(21, 209)
        Me.chTipoIva.Name = "chTipoIva"
        Me.chTipoIva.Size = New System.Drawing.Size(99, 18)
        Me.chTipoIva.TabIndex = 272
        Me.chTipoIva.Text = "Tipo de Iva"
        '
        'cbTipoIVA
        '
        Me.cbTipoIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoIVA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoIVA.Location = New System.Drawing.Point(134, 206)
        Me.cbTipoIVA.Name = "cbTipoIVA"
        Me.cbTipoIVA.Size = New System.Drawing.Size(189, 21)
        Me.cbTipoIVA.TabIndex = 273
        Me.cbTipoIVA.Visible = False
        '
        'dlgFiltroClientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(667, 323)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "dlgFiltroClientes"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Imprimir Clientes"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chRepresentante As System.Windows.Forms.CheckBox
    Friend WithEvents btnBuscarRepresentante As System.Windows.Forms.Button
    Friend WithEvents txtRepresentante As System.Windows.Forms.TextBox
    Friend WithEvents chNombre As System.Windows.Forms.CheckBox
    Friend WithEvents chTarifa As System.Windows.Forms.CheckBox
    Friend WithEvents btnBuscaTarifa As System.Windows.Forms.Button
    Friend WithEvents txtTarifa As System.Windows.Forms.TextBox
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents chPoblacion As System.Windows.Forms.CheckBox
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents chRepresentante2 As System.Windows.Forms.CheckBox
    Friend WithEvents btnBuscarRepresentante2 As System.Windows.Forms.Button
    Friend WithEvents txtRepresentante2 As System.Windows.Forms.TextBox
    Friend WithEvents cbProvincia As System.Windows.Forms.ComboBox
    Friend WithEvents lbProvincia As System.Windows.Forms.Label
    Friend WithEvents lbPais As System.Windows.Forms.Label
    Friend WithEvents lbPoblacion As System.Windows.Forms.Label
    Friend WithEvents cbPais As System.Windows.Forms.ComboBox
    Friend WithEvents cbPoblacion As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbOrden As System.Windows.Forms.ComboBox
    Friend WithEvents cbTipoCliente As System.Windows.Forms.ComboBox
    Friend WithEvents chTipo As System.Windows.Forms.CheckBox
    Friend WithEvents chTipoIva As System.Windows.Forms.CheckBox
    Friend WithEvents cbTipoIVA As System.Windows.Forms.ComboBox
End Class
