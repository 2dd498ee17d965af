<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgCobrarVencimiento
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
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCantidad As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents opCobroParcial As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents opCobroTotal As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtDocumento As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbEntidad As System.Windows.Forms.ComboBox
    Friend WithEvents btnEntidades As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgCobrarVencimiento))
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtCantidad = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.opCobroParcial = New System.Windows.Forms.RadioButton
        Me.opCobroTotal = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.cbBancoEmisor = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.btnEntidades = New System.Windows.Forms.Button
        Me.cbEntidad = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtDocumento = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.PanelTalon = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.dpFechaRecepcionTalon = New System.Windows.Forms.DateTimePicker
        Me.PanelVtoTalon = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.dtFechaVtoTalon = New System.Windows.Forms.DateTimePicker
        Me.PanelPagare = New System.Windows.Forms.Panel
        Me.PanelVtoPagare = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.dtFechaVtoPagare = New System.Windows.Forms.DateTimePicker
        Me.ckPagareAlaOrden = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.dpFechaRecepcionPagare = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbTipo = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbImporteVto = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.cbOperarioCobro = New System.Windows.Forms.ComboBox
        Me.dtFechaVto = New System.Windows.Forms.DateTimePicker
        Me.Label16 = New System.Windows.Forms.Label
        Me.dtFechaCobro = New System.Windows.Forms.DateTimePicker
        Me.txtObservaciones = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.PanelTalon.SuspendLayout()
        Me.PanelVtoTalon.SuspendLayout()
        Me.PanelPagare.SuspendLayout()
        Me.PanelVtoPagare.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(225, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(12, 15)
        Me.Label8.TabIndex = 128
        Me.Label8.Text = "€"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Visible = False
        '
        'txtCantidad
        '
        Me.txtCantidad.Location = New System.Drawing.Point(132, 69)
        Me.txtCantidad.MaxLength = 10
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Size = New System.Drawing.Size(90, 21)
        Me.txtCantidad.TabIndex = 2
        Me.txtCantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCantidad.Visible = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Location = New System.Drawing.Point(6, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(123, 15)
        Me.Label3.TabIndex = 127
        Me.Label3.Text = "Cantidad Cobrada:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Visible = False
        '
        'btnAceptar
        '
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(366, 473)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 3
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(6, 473)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 4
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'opCobroParcial
        '
        Me.opCobroParcial.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opCobroParcial.Location = New System.Drawing.Point(18, 48)
        Me.opCobroParcial.Name = "opCobroParcial"
        Me.opCobroParcial.Size = New System.Drawing.Size(129, 15)
        Me.opCobroParcial.TabIndex = 1
        Me.opCobroParcial.Text = "Cobro Parcial"
        '
        'opCobroTotal
        '
        Me.opCobroTotal.Checked = True
        Me.opCobroTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opCobroTotal.Location = New System.Drawing.Point(18, 27)
        Me.opCobroTotal.Name = "opCobroTotal"
        Me.opCobroTotal.Size = New System.Drawing.Size(129, 15)
        Me.opCobroTotal.TabIndex = 0
        Me.opCobroTotal.TabStop = True
        Me.opCobroTotal.Text = "Cobro Total"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.opCobroTotal)
        Me.GroupBox2.Controls.Add(Me.opCobroParcial)
        Me.GroupBox2.Controls.Add(Me.txtCantidad)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(6, 262)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(447, 100)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tipo de Cobro"
        Me.GroupBox2.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cbBancoEmisor)
        Me.GroupBox4.Controls.Add(Me.Button1)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.btnEntidades)
        Me.GroupBox4.Controls.Add(Me.cbEntidad)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.txtDocumento)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 368)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(447, 99)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Visible = False
        '
        'cbBancoEmisor
        '
        Me.cbBancoEmisor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBancoEmisor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbBancoEmisor.Location = New System.Drawing.Point(117, 42)
        Me.cbBancoEmisor.Name = "cbBancoEmisor"
        Me.cbBancoEmisor.Size = New System.Drawing.Size(288, 21)
        Me.cbBancoEmisor.TabIndex = 173
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(411, 40)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(27, 25)
        Me.Button1.TabIndex = 172
        Me.Button1.TabStop = False
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 44)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(105, 15)
        Me.Label10.TabIndex = 171
        Me.Label10.Text = "Banco receptor:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnEntidades
        '
        Me.btnEntidades.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEntidades.Image = CType(resources.GetObject("btnEntidades.Image"), System.Drawing.Image)
        Me.btnEntidades.Location = New System.Drawing.Point(411, 64)
        Me.btnEntidades.Name = "btnEntidades"
        Me.btnEntidades.Size = New System.Drawing.Size(27, 25)
        Me.btnEntidades.TabIndex = 170
        Me.btnEntidades.TabStop = False
        '
        'cbEntidad
        '
        Me.cbEntidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEntidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEntidad.Location = New System.Drawing.Point(117, 66)
        Me.cbEntidad.Name = "cbEntidad"
        Me.cbEntidad.Size = New System.Drawing.Size(288, 21)
        Me.cbEntidad.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 70)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(107, 13)
        Me.Label9.TabIndex = 133
        Me.Label9.Text = "Cuenta Bancaria:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDocumento
        '
        Me.txtDocumento.Location = New System.Drawing.Point(117, 17)
        Me.txtDocumento.MaxLength = 10
        Me.txtDocumento.Name = "txtDocumento"
        Me.txtDocumento.Size = New System.Drawing.Size(84, 21)
        Me.txtDocumento.TabIndex = 0
        Me.txtDocumento.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(108, 18)
        Me.Label7.TabIndex = 131
        Me.Label7.Text = "Nº Talón/Pagaré:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelTalon
        '
        Me.PanelTalon.Controls.Add(Me.PanelVtoTalon)
        Me.PanelTalon.Controls.Add(Me.dpFechaRecepcionTalon)
        Me.PanelTalon.Controls.Add(Me.Label13)
        Me.PanelTalon.Location = New System.Drawing.Point(9, 84)
        Me.PanelTalon.Name = "PanelTalon"
        Me.PanelTalon.Size = New System.Drawing.Size(309, 57)
        Me.PanelTalon.TabIndex = 134
        Me.PanelTalon.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(16, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(160, 13)
        Me.Label13.TabIndex = 136
        Me.Label13.Text = "Fecha de Recepción Talón:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dpFechaRecepcionTalon
        '
        Me.dpFechaRecepcionTalon.Checked = False
        Me.dpFechaRecepcionTalon.CustomFormat = ""
        Me.dpFechaRecepcionTalon.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpFechaRecepcionTalon.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpFechaRecepcionTalon.Location = New System.Drawing.Point(178, 5)
        Me.dpFechaRecepcionTalon.Name = "dpFechaRecepcionTalon"
        Me.dpFechaRecepcionTalon.ShowCheckBox = True
        Me.dpFechaRecepcionTalon.Size = New System.Drawing.Size(108, 21)
        Me.dpFechaRecepcionTalon.TabIndex = 135
        '
        'PanelVtoTalon
        '
        Me.PanelVtoTalon.Controls.Add(Me.dtFechaVtoTalon)
        Me.PanelVtoTalon.Controls.Add(Me.Label14)
        Me.PanelVtoTalon.Location = New System.Drawing.Point(18, 29)
        Me.PanelVtoTalon.Name = "PanelVtoTalon"
        Me.PanelVtoTalon.Size = New System.Drawing.Size(287, 26)
        Me.PanelVtoTalon.TabIndex = 137
        Me.PanelVtoTalon.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(33, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(125, 13)
        Me.Label14.TabIndex = 132
        Me.Label14.Text = "Fecha de Vto. Talón:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtFechaVtoTalon
        '
        Me.dtFechaVtoTalon.CustomFormat = ""
        Me.dtFechaVtoTalon.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaVtoTalon.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaVtoTalon.Location = New System.Drawing.Point(160, 2)
        Me.dtFechaVtoTalon.Name = "dtFechaVtoTalon"
        Me.dtFechaVtoTalon.Size = New System.Drawing.Size(108, 21)
        Me.dtFechaVtoTalon.TabIndex = 2
        '
        'PanelPagare
        '
        Me.PanelPagare.Controls.Add(Me.dpFechaRecepcionPagare)
        Me.PanelPagare.Controls.Add(Me.Label12)
        Me.PanelPagare.Controls.Add(Me.PanelVtoPagare)
        Me.PanelPagare.Location = New System.Drawing.Point(9, 84)
        Me.PanelPagare.Name = "PanelPagare"
        Me.PanelPagare.Size = New System.Drawing.Size(436, 56)
        Me.PanelPagare.TabIndex = 133
        Me.PanelPagare.Visible = False
        '
        'PanelVtoPagare
        '
        Me.PanelVtoPagare.Controls.Add(Me.ckPagareAlaOrden)
        Me.PanelVtoPagare.Controls.Add(Me.dtFechaVtoPagare)
        Me.PanelVtoPagare.Controls.Add(Me.Label11)
        Me.PanelVtoPagare.Location = New System.Drawing.Point(19, 29)
        Me.PanelVtoPagare.Name = "PanelVtoPagare"
        Me.PanelVtoPagare.Size = New System.Drawing.Size(417, 26)
        Me.PanelVtoPagare.TabIndex = 135
        Me.PanelVtoPagare.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(23, 6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(134, 13)
        Me.Label11.TabIndex = 132
        Me.Label11.Text = "Fecha de Vto. Pagaré:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtFechaVtoPagare
        '
        Me.dtFechaVtoPagare.CustomFormat = ""
        Me.dtFechaVtoPagare.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaVtoPagare.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaVtoPagare.Location = New System.Drawing.Point(160, 2)
        Me.dtFechaVtoPagare.Name = "dtFechaVtoPagare"
        Me.dtFechaVtoPagare.Size = New System.Drawing.Size(108, 21)
        Me.dtFechaVtoPagare.TabIndex = 2
        '
        'ckPagareAlaOrden
        '
        Me.ckPagareAlaOrden.AutoSize = True
        Me.ckPagareAlaOrden.Checked = True
        Me.ckPagareAlaOrden.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckPagareAlaOrden.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckPagareAlaOrden.Location = New System.Drawing.Point(292, 5)
        Me.ckPagareAlaOrden.Name = "ckPagareAlaOrden"
        Me.ckPagareAlaOrden.Size = New System.Drawing.Size(87, 17)
        Me.ckPagareAlaOrden.TabIndex = 133
        Me.ckPagareAlaOrden.Text = "A la Orden"
        Me.ckPagareAlaOrden.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(7, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(169, 13)
        Me.Label12.TabIndex = 134
        Me.Label12.Text = "Fecha de Recepción Pagaré:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dpFechaRecepcionPagare
        '
        Me.dpFechaRecepcionPagare.Checked = False
        Me.dpFechaRecepcionPagare.CustomFormat = ""
        Me.dpFechaRecepcionPagare.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpFechaRecepcionPagare.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dpFechaRecepcionPagare.Location = New System.Drawing.Point(179, 5)
        Me.dpFechaRecepcionPagare.Name = "dpFechaRecepcionPagare"
        Me.dpFechaRecepcionPagare.ShowCheckBox = True
        Me.dpFechaRecepcionPagare.Size = New System.Drawing.Size(108, 21)
        Me.dpFechaRecepcionPagare.TabIndex = 133
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(67, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 130
        Me.Label4.Text = "Clase:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbTipo
        '
        Me.cmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipo.Items.AddRange(New Object() {"Talón", "Pagaré", "Remesa", "Contado", "Transferencia", "Remesa Exportación"})
        Me.cmbTipo.Location = New System.Drawing.Point(117, 141)
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.Size = New System.Drawing.Size(192, 21)
        Me.cmbTipo.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(65, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 15)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Fecha Vencimiento:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(65, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 15)
        Me.Label5.TabIndex = 124
        Me.Label5.Text = "Importe Vto.:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbImporteVto
        '
        Me.lbImporteVto.BackColor = System.Drawing.SystemColors.Info
        Me.lbImporteVto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbImporteVto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbImporteVto.Location = New System.Drawing.Point(188, 37)
        Me.lbImporteVto.Name = "lbImporteVto"
        Me.lbImporteVto.Size = New System.Drawing.Size(90, 21)
        Me.lbImporteVto.TabIndex = 125
        Me.lbImporteVto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(284, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(12, 15)
        Me.Label6.TabIndex = 129
        Me.Label6.Text = "€"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(83, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Fecha de Cobro:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(9, 170)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(105, 15)
        Me.Label15.TabIndex = 174
        Me.Label15.Text = "Operario Cobro:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbOperarioCobro
        '
        Me.cbOperarioCobro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOperarioCobro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbOperarioCobro.Location = New System.Drawing.Point(117, 168)
        Me.cbOperarioCobro.Name = "cbOperarioCobro"
        Me.cbOperarioCobro.Size = New System.Drawing.Size(321, 21)
        Me.cbOperarioCobro.TabIndex = 175
        '
        'dtFechaVto
        '
        Me.dtFechaVto.Checked = False
        Me.dtFechaVto.CustomFormat = ""
        Me.dtFechaVto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaVto.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaVto.Location = New System.Drawing.Point(188, 13)
        Me.dtFechaVto.Name = "dtFechaVto"
        Me.dtFechaVto.Size = New System.Drawing.Size(108, 21)
        Me.dtFechaVto.TabIndex = 0
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(6, 195)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(108, 18)
        Me.Label16.TabIndex = 177
        Me.Label16.Text = "Observaciones:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtFechaCobro
        '
        Me.dtFechaCobro.Checked = False
        Me.dtFechaCobro.CustomFormat = ""
        Me.dtFechaCobro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaCobro.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaCobro.Location = New System.Drawing.Point(188, 62)
        Me.dtFechaCobro.Name = "dtFechaCobro"
        Me.dtFechaCobro.ShowCheckBox = True
        Me.dtFechaCobro.Size = New System.Drawing.Size(108, 21)
        Me.dtFechaCobro.TabIndex = 1
        '
        'txtObservaciones
        '
        Me.txtObservaciones.AcceptsReturn = True
        Me.txtObservaciones.Location = New System.Drawing.Point(117, 195)
        Me.txtObservaciones.MaxLength = 250
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(321, 45)
        Me.txtObservaciones.TabIndex = 176
        Me.txtObservaciones.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtObservaciones)
        Me.GroupBox1.Controls.Add(Me.dtFechaCobro)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.dtFechaVto)
        Me.GroupBox1.Controls.Add(Me.cbOperarioCobro)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lbImporteVto)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmbTipo)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.PanelPagare)
        Me.GroupBox1.Controls.Add(Me.PanelTalon)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(447, 250)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'dlgCobrarVencimiento
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(461, 506)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgCobrarVencimiento"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Asignar Cobro de Vencimiento"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.PanelTalon.ResumeLayout(False)
        Me.PanelTalon.PerformLayout()
        Me.PanelVtoTalon.ResumeLayout(False)
        Me.PanelVtoTalon.PerformLayout()
        Me.PanelPagare.ResumeLayout(False)
        Me.PanelPagare.PerformLayout()
        Me.PanelVtoPagare.ResumeLayout(False)
        Me.PanelVtoPagare.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cbBancoEmisor As System.Windows.Forms.ComboBox
    Friend WithEvents PanelTalon As System.Windows.Forms.Panel
    Friend WithEvents PanelVtoTalon As System.Windows.Forms.Panel
    Friend WithEvents dtFechaVtoTalon As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents dpFechaRecepcionTalon As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PanelPagare As System.Windows.Forms.Panel
    Friend WithEvents dpFechaRecepcionPagare As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PanelVtoPagare As System.Windows.Forms.Panel
    Friend WithEvents ckPagareAlaOrden As System.Windows.Forms.CheckBox
    Friend WithEvents dtFechaVtoPagare As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbImporteVto As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cbOperarioCobro As System.Windows.Forms.ComboBox
    Friend WithEvents dtFechaVto As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents dtFechaCobro As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
