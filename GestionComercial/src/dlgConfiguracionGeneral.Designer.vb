Partial Class dlgConfiguracionGeneral
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.numAlbaranes = New System.Windows.Forms.NumericUpDown
        Me.numVentas = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.numCompras = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.lbEjemploDigitosNFactura = New System.Windows.Forms.Label
        Me.udDigitosNFactura = New System.Windows.Forms.NumericUpDown
        Me.Label30 = New System.Windows.Forms.Label
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.ckMismaNumeracion = New System.Windows.Forms.CheckBox
        Me.ckDescomponerPedidos = New System.Windows.Forms.CheckBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.ckFacturacionAgruparRepresentante = New System.Windows.Forms.CheckBox
        Me.rbFactAlbaran = New System.Windows.Forms.RadioButton
        Me.rbFactCliente = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cbSerieDevolucionVentas = New System.Windows.Forms.ComboBox
        Me.cbSerieDevolucionCompras = New System.Windows.Forms.ComboBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.ckOmitirPedidosProveedor = New System.Windows.Forms.CheckBox
        Me.ckPermitirLotes = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.rbSumaDescuentos = New System.Windows.Forms.RadioButton
        Me.rbDescuentosCascada = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ckCodBarrasProveedorVentas = New System.Windows.Forms.CheckBox
        Me.ckCodBarrasClienteVentas = New System.Windows.Forms.CheckBox
        Me.ckCodBarras2Ventas = New System.Windows.Forms.CheckBox
        Me.ckCodBarrasVentas = New System.Windows.Forms.CheckBox
        Me.ckReferenciaClienteVentas = New System.Windows.Forms.CheckBox
        Me.ckReferenciaProveedorVentas = New System.Windows.Forms.CheckBox
        Me.ckReferenciaVentas = New System.Windows.Forms.CheckBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ckCodBarrasProveedorCompras = New System.Windows.Forms.CheckBox
        Me.ckCodBarrasClienteCompras = New System.Windows.Forms.CheckBox
        Me.ckCodBarras2Compras = New System.Windows.Forms.CheckBox
        Me.ckCodBarrasCompras = New System.Windows.Forms.CheckBox
        Me.ckReferenciaClienteCompras = New System.Windows.Forms.CheckBox
        Me.ckReferenciaProveedorCompras = New System.Windows.Forms.CheckBox
        Me.ckReferenciaCompras = New System.Windows.Forms.CheckBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.rbBeneficioPrecio = New System.Windows.Forms.RadioButton
        Me.rbBeneficioCoste = New System.Windows.Forms.RadioButton
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.rbIngles = New System.Windows.Forms.RadioButton
        Me.rbEspañol = New System.Windows.Forms.RadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.cbTipoImpresionFacturas = New System.Windows.Forms.ComboBox
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.rbGruposTarifas = New System.Windows.Forms.RadioButton
        Me.rbTarifasIndividuales = New System.Windows.Forms.RadioButton
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rbComisionesTarifa = New System.Windows.Forms.RadioButton
        Me.rbComisionesRepresentantes = New System.Windows.Forms.RadioButton
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.chLiqVencimientos = New System.Windows.Forms.RadioButton
        Me.chLiqFacturas = New System.Windows.Forms.RadioButton
        Me.tpPreparacionesPedidos = New System.Windows.Forms.TabPage
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.rbImpAlbPreparacionSolicitar = New System.Windows.Forms.RadioButton
        Me.rbImpAlbPrepararacionPredefinida = New System.Windows.Forms.RadioButton
        Me.gbPrepracionPedidosAlmacen = New System.Windows.Forms.GroupBox
        Me.rbUnAlbaranPorPedido = New System.Windows.Forms.RadioButton
        Me.rbUnAlbaranPorCliente = New System.Windows.Forms.RadioButton
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.rbBloquearSalidasSinStock = New System.Windows.Forms.RadioButton
        Me.rbNoBloquearSalidasSinStock = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.gbControlPrioridadPedidos = New System.Windows.Forms.GroupBox
        Me.rbControlarPrioridadPedidos = New System.Windows.Forms.RadioButton
        Me.rbNoControlarPrioridadPedidos = New System.Windows.Forms.RadioButton
        Me.rbCargarStockDisponibleAlbaranarPedidos = New System.Windows.Forms.RadioButton
        Me.rbCargarPendienteAlbaranarPedidos = New System.Windows.Forms.RadioButton
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.txtIndiceCod = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtIndiceLote = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtIndiceCant = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtIndiceRef = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtSeparador = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.rbLecturaSeparador = New System.Windows.Forms.RadioButton
        Me.pComposicion = New System.Windows.Forms.Panel
        Me.txtConcFin = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtConcIni = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtTextoConcepto = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtDecCant = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtCantFin = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtCantIni = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtRefFin = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtRefIni = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.rbLecturaCompuesta = New System.Windows.Forms.RadioButton
        Me.rbLecturaNormal = New System.Windows.Forms.RadioButton
        Me.tpVentasTPV = New System.Windows.Forms.TabPage
        Me.chClienteTPV = New System.Windows.Forms.CheckBox
        Me.tpSeriesProduccion = New System.Windows.Forms.TabPage
        Me.cbSerieAlbEntrada = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.cbSerieAlbSalidaP = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.tpEDI = New System.Windows.Forms.TabPage
        Me.txtGLN = New System.Windows.Forms.TextBox
        Me.Label102 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.txtRutaFacturasEntrada = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.txtRutaFacturasSalida = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.txtRutaPedidosEntrada = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.btnExaminar2 = New System.Windows.Forms.Button
        Me.txtRutaPedidosSalida = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Examinar = New System.Windows.Forms.FolderBrowserDialog
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.chImpedirActualizacionBD = New System.Windows.Forms.CheckBox
        CType(Me.numAlbaranes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numVentas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCompras, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        CType(Me.udDigitosNFactura, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.tpPreparacionesPedidos.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.gbPrepracionPedidosAlmacen.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.gbControlPrioridadPedidos.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pComposicion.SuspendLayout()
        Me.tpVentasTPV.SuspendLayout()
        Me.tpSeriesProduccion.SuspendLayout()
        Me.tpEDI.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(349, 403)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(105, 30)
        Me.btnCancelar.TabIndex = 4
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnAceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Location = New System.Drawing.Point(238, 403)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(105, 30)
        Me.btnAceptar.TabIndex = 3
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(276, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Nº de albaranes y  facturas para coste medio :"
        '
        'numAlbaranes
        '
        Me.numAlbaranes.Location = New System.Drawing.Point(305, 15)
        Me.numAlbaranes.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numAlbaranes.Name = "numAlbaranes"
        Me.numAlbaranes.Size = New System.Drawing.Size(38, 21)
        Me.numAlbaranes.TabIndex = 6
        Me.numAlbaranes.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numVentas
        '
        Me.numVentas.Location = New System.Drawing.Point(305, 70)
        Me.numVentas.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.numVentas.Name = "numVentas"
        Me.numVentas.Size = New System.Drawing.Size(38, 21)
        Me.numVentas.TabIndex = 12
        Me.numVentas.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(118, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(181, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Nº de decimales para ventas :"
        '
        'numCompras
        '
        Me.numCompras.Location = New System.Drawing.Point(305, 42)
        Me.numCompras.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.numCompras.Name = "numCompras"
        Me.numCompras.Size = New System.Drawing.Size(38, 21)
        Me.numCompras.TabIndex = 10
        Me.numCompras.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(107, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(192, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Nº de decimales para compras :"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.tpPreparacionesPedidos)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.tpVentasTPV)
        Me.TabControl1.Controls.Add(Me.tpSeriesProduccion)
        Me.TabControl1.Controls.Add(Me.tpEDI)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(693, 397)
        Me.TabControl1.TabIndex = 13
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox13)
        Me.TabPage1.Controls.Add(Me.GroupBox12)
        Me.TabPage1.Controls.Add(Me.GroupBox9)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.Location = New System.Drawing.Point(4, 58)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(685, 335)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label31)
        Me.GroupBox13.Controls.Add(Me.Label29)
        Me.GroupBox13.Controls.Add(Me.lbEjemploDigitosNFactura)
        Me.GroupBox13.Controls.Add(Me.udDigitosNFactura)
        Me.GroupBox13.Controls.Add(Me.Label30)
        Me.GroupBox13.Location = New System.Drawing.Point(3, 164)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(679, 52)
        Me.GroupBox13.TabIndex = 17
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Numeración de Facturas Emitidas"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(397, 15)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(277, 26)
        Me.Label31.TabIndex = 284
        Me.Label31.Text = "¡ATENCIÓN! No modifique los digitos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "si tiene facturas" & _
            " creadas en el año actual"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(220, 23)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(58, 13)
        Me.Label29.TabIndex = 283
        Me.Label29.Text = "Ejemplo:"
        '
        'lbEjemploDigitosNFactura
        '
        Me.lbEjemploDigitosNFactura.BackColor = System.Drawing.SystemColors.Info
        Me.lbEjemploDigitosNFactura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbEjemploDigitosNFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEjemploDigitosNFactura.Location = New System.Drawing.Point(284, 19)
        Me.lbEjemploDigitosNFactura.Name = "lbEjemploDigitosNFactura"
        Me.lbEjemploDigitosNFactura.Size = New System.Drawing.Size(102, 21)
        Me.lbEjemploDigitosNFactura.TabIndex = 282
        Me.lbEjemploDigitosNFactura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'udDigitosNFactura
        '
        Me.udDigitosNFactura.Location = New System.Drawing.Point(163, 20)
        Me.udDigitosNFactura.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.udDigitosNFactura.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.udDigitosNFactura.Name = "udDigitosNFactura"
        Me.udDigitosNFactura.Size = New System.Drawing.Size(38, 21)
        Me.udDigitosNFactura.TabIndex = 13
        Me.udDigitosNFactura.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(6, 23)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(151, 13)
        Me.Label30.TabIndex = 12
        Me.Label30.Text = "Digitos en Nº de Factura:"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.ckMismaNumeracion)
        Me.GroupBox12.Controls.Add(Me.ckDescomponerPedidos)
        Me.GroupBox12.Location = New System.Drawing.Point(2, 276)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(686, 53)
        Me.GroupBox12.TabIndex = 19
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Opcion de albaranar pedidos"
        '
        'ckMismaNumeracion
        '
        Me.ckMismaNumeracion.AutoSize = True
        Me.ckMismaNumeracion.Location = New System.Drawing.Point(275, 25)
        Me.ckMismaNumeracion.Name = "ckMismaNumeracion"
        Me.ckMismaNumeracion.Size = New System.Drawing.Size(248, 17)
        Me.ckMismaNumeracion.TabIndex = 1
        Me.ckMismaNumeracion.Text = "Usar Mismo Nº en Albaranes y Pedidos"
        Me.ckMismaNumeracion.UseVisualStyleBackColor = True
        '
        'ckDescomponerPedidos
        '
        Me.ckDescomponerPedidos.AutoSize = True
        Me.ckDescomponerPedidos.Location = New System.Drawing.Point(27, 25)
        Me.ckDescomponerPedidos.Name = "ckDescomponerPedidos"
        Me.ckDescomponerPedidos.Size = New System.Drawing.Size(218, 17)
        Me.ckDescomponerPedidos.TabIndex = 0
        Me.ckDescomponerPedidos.Text = "Descomponer Cantidad en Líneas"
        Me.ckDescomponerPedidos.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.ckFacturacionAgruparRepresentante)
        Me.GroupBox9.Controls.Add(Me.rbFactAlbaran)
        Me.GroupBox9.Controls.Add(Me.rbFactCliente)
        Me.GroupBox9.Location = New System.Drawing.Point(3, 220)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(686, 53)
        Me.GroupBox9.TabIndex = 18
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Opcion de facturación de albaranes"
        '
        'ckFacturacionAgruparRepresentante
        '
        Me.ckFacturacionAgruparRepresentante.AutoSize = True
        Me.ckFacturacionAgruparRepresentante.Location = New System.Drawing.Point(455, 21)
        Me.ckFacturacionAgruparRepresentante.Name = "ckFacturacionAgruparRepresentante"
        Me.ckFacturacionAgruparRepresentante.Size = New System.Drawing.Size(188, 17)
        Me.ckFacturacionAgruparRepresentante.TabIndex = 2
        Me.ckFacturacionAgruparRepresentante.Text = "Agrupar por Representantes"
        Me.ckFacturacionAgruparRepresentante.UseVisualStyleBackColor = True
        '
        'rbFactAlbaran
        '
        Me.rbFactAlbaran.AutoSize = True
        Me.rbFactAlbaran.Location = New System.Drawing.Point(223, 20)
        Me.rbFactAlbaran.Name = "rbFactAlbaran"
        Me.rbFactAlbaran.Size = New System.Drawing.Size(192, 17)
        Me.rbFactAlbaran.TabIndex = 1
        Me.rbFactAlbaran.Text = "Una factura por cada albarán"
        Me.rbFactAlbaran.UseVisualStyleBackColor = True
        '
        'rbFactCliente
        '
        Me.rbFactCliente.AutoSize = True
        Me.rbFactCliente.Checked = True
        Me.rbFactCliente.Location = New System.Drawing.Point(26, 20)
        Me.rbFactCliente.Name = "rbFactCliente"
        Me.rbFactCliente.Size = New System.Drawing.Size(160, 17)
        Me.rbFactCliente.TabIndex = 0
        Me.rbFactCliente.TabStop = True
        Me.rbFactCliente.Text = "Una Factura por Cliente"
        Me.rbFactCliente.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.cbSerieDevolucionVentas)
        Me.GroupBox4.Controls.Add(Me.cbSerieDevolucionCompras)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Location = New System.Drawing.Point(3, 106)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(679, 52)
        Me.GroupBox4.TabIndex = 16
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Serie de Pedidos, Albaranes y Facturas en Devoluciones "
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(254, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Serie Ventas:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(23, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Serie Compras:"
        '
        'cbSerieDevolucionVentas
        '
        Me.cbSerieDevolucionVentas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSerieDevolucionVentas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSerieDevolucionVentas.Items.AddRange(New Object() {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"})
        Me.cbSerieDevolucionVentas.Location = New System.Drawing.Point(345, 20)
        Me.cbSerieDevolucionVentas.Name = "cbSerieDevolucionVentas"
        Me.cbSerieDevolucionVentas.Size = New System.Drawing.Size(51, 21)
        Me.cbSerieDevolucionVentas.TabIndex = 3
        '
        'cbSerieDevolucionCompras
        '
        Me.cbSerieDevolucionCompras.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSerieDevolucionCompras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSerieDevolucionCompras.Items.AddRange(New Object() {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"})
        Me.cbSerieDevolucionCompras.Location = New System.Drawing.Point(127, 20)
        Me.cbSerieDevolucionCompras.Name = "cbSerieDevolucionCompras"
        Me.cbSerieDevolucionCompras.Size = New System.Drawing.Size(51, 21)
        Me.cbSerieDevolucionCompras.TabIndex = 2
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.ckOmitirPedidosProveedor)
        Me.GroupBox8.Controls.Add(Me.ckPermitirLotes)
        Me.GroupBox8.Controls.Add(Me.Label1)
        Me.GroupBox8.Controls.Add(Me.Label4)
        Me.GroupBox8.Controls.Add(Me.numAlbaranes)
        Me.GroupBox8.Controls.Add(Me.numCompras)
        Me.GroupBox8.Controls.Add(Me.numVentas)
        Me.GroupBox8.Controls.Add(Me.Label3)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox8.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(679, 103)
        Me.GroupBox8.TabIndex = 17
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Datos generales en Documentos de Compra y Venta"
        '
        'ckOmitirPedidosProveedor
        '
        Me.ckOmitirPedidosProveedor.AutoSize = True
        Me.ckOmitirPedidosProveedor.Location = New System.Drawing.Point(399, 40)
        Me.ckOmitirPedidosProveedor.Name = "ckOmitirPedidosProveedor"
        Me.ckOmitirPedidosProveedor.Size = New System.Drawing.Size(238, 17)
        Me.ckOmitirPedidosProveedor.TabIndex = 14
        Me.ckOmitirPedidosProveedor.Text = "Omitir Pregunta Pedidos a Proveedor"
        Me.ckOmitirPedidosProveedor.UseVisualStyleBackColor = True
        '
        'ckPermitirLotes
        '
        Me.ckPermitirLotes.AutoSize = True
        Me.ckPermitirLotes.Location = New System.Drawing.Point(399, 68)
        Me.ckPermitirLotes.Name = "ckPermitirLotes"
        Me.ckPermitirLotes.Size = New System.Drawing.Size(181, 17)
        Me.ckPermitirLotes.TabIndex = 13
        Me.ckPermitirLotes.Text = "Saltar Comprobacion Lotes"
        Me.ckPermitirLotes.UseVisualStyleBackColor = True
        Me.ckPermitirLotes.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(685, 371)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Detalle de Ventas"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.rbSumaDescuentos)
        Me.GroupBox7.Controls.Add(Me.rbDescuentosCascada)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox7.Location = New System.Drawing.Point(3, 187)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(679, 79)
        Me.GroupBox7.TabIndex = 251
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Cálculo de Descuentos por Línea en Detalle de Ventas"
        '
        'rbSumaDescuentos
        '
        Me.rbSumaDescuentos.AutoSize = True
        Me.rbSumaDescuentos.Checked = True
        Me.rbSumaDescuentos.Location = New System.Drawing.Point(34, 20)
        Me.rbSumaDescuentos.Name = "rbSumaDescuentos"
        Me.rbSumaDescuentos.Size = New System.Drawing.Size(128, 17)
        Me.rbSumaDescuentos.TabIndex = 3
        Me.rbSumaDescuentos.TabStop = True
        Me.rbSumaDescuentos.Text = "Suma Descuentos"
        Me.rbSumaDescuentos.UseVisualStyleBackColor = True
        '
        'rbDescuentosCascada
        '
        Me.rbDescuentosCascada.AutoSize = True
        Me.rbDescuentosCascada.Location = New System.Drawing.Point(34, 43)
        Me.rbDescuentosCascada.Name = "rbDescuentosCascada"
        Me.rbDescuentosCascada.Size = New System.Drawing.Size(162, 17)
        Me.rbDescuentosCascada.TabIndex = 4
        Me.rbDescuentosCascada.Text = "Descuentos en Cascada"
        Me.rbDescuentosCascada.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ckCodBarrasProveedorVentas)
        Me.GroupBox1.Controls.Add(Me.ckCodBarrasClienteVentas)
        Me.GroupBox1.Controls.Add(Me.ckCodBarras2Ventas)
        Me.GroupBox1.Controls.Add(Me.ckCodBarrasVentas)
        Me.GroupBox1.Controls.Add(Me.ckReferenciaClienteVentas)
        Me.GroupBox1.Controls.Add(Me.ckReferenciaProveedorVentas)
        Me.GroupBox1.Controls.Add(Me.ckReferenciaVentas)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(679, 184)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Campos de Referencias y Cod. de Barras en Detalle de Ventas"
        '
        'ckCodBarrasProveedorVentas
        '
        Me.ckCodBarrasProveedorVentas.AutoSize = True
        Me.ckCodBarrasProveedorVentas.Location = New System.Drawing.Point(38, 158)
        Me.ckCodBarrasProveedorVentas.Name = "ckCodBarrasProveedorVentas"
        Me.ckCodBarrasProveedorVentas.Size = New System.Drawing.Size(205, 17)
        Me.ckCodBarrasProveedorVentas.TabIndex = 9
        Me.ckCodBarrasProveedorVentas.Text = "Mostrar Cod. Barras Proveedor"
        Me.ckCodBarrasProveedorVentas.UseVisualStyleBackColor = True
        '
        'ckCodBarrasClienteVentas
        '
        Me.ckCodBarrasClienteVentas.AutoSize = True
        Me.ckCodBarrasClienteVentas.Location = New System.Drawing.Point(38, 112)
        Me.ckCodBarrasClienteVentas.Name = "ckCodBarrasClienteVentas"
        Me.ckCodBarrasClienteVentas.Size = New System.Drawing.Size(186, 17)
        Me.ckCodBarrasClienteVentas.TabIndex = 8
        Me.ckCodBarrasClienteVentas.Text = "Mostrar Cod. Barras Cliente"
        Me.ckCodBarrasClienteVentas.UseVisualStyleBackColor = True
        '
        'ckCodBarras2Ventas
        '
        Me.ckCodBarras2Ventas.AutoSize = True
        Me.ckCodBarras2Ventas.Location = New System.Drawing.Point(38, 66)
        Me.ckCodBarras2Ventas.Name = "ckCodBarras2Ventas"
        Me.ckCodBarras2Ventas.Size = New System.Drawing.Size(153, 17)
        Me.ckCodBarras2Ventas.TabIndex = 7
        Me.ckCodBarras2Ventas.Text = "Mostrar Cod. Barras 2"
        Me.ckCodBarras2Ventas.UseVisualStyleBackColor = True
        '
        'ckCodBarrasVentas
        '
        Me.ckCodBarrasVentas.AutoSize = True
        Me.ckCodBarrasVentas.Location = New System.Drawing.Point(38, 43)
        Me.ckCodBarrasVentas.Name = "ckCodBarrasVentas"
        Me.ckCodBarrasVentas.Size = New System.Drawing.Size(142, 17)
        Me.ckCodBarrasVentas.TabIndex = 6
        Me.ckCodBarrasVentas.Text = "Mostrar Cod. Barras"
        Me.ckCodBarrasVentas.UseVisualStyleBackColor = True
        '
        'ckReferenciaClienteVentas
        '
        Me.ckReferenciaClienteVentas.AutoSize = True
        Me.ckReferenciaClienteVentas.Location = New System.Drawing.Point(38, 89)
        Me.ckReferenciaClienteVentas.Name = "ckReferenciaClienteVentas"
        Me.ckReferenciaClienteVentas.Size = New System.Drawing.Size(178, 17)
        Me.ckReferenciaClienteVentas.TabIndex = 5
        Me.ckReferenciaClienteVentas.Text = "Mostrar Referencia Cliente"
        Me.ckReferenciaClienteVentas.UseVisualStyleBackColor = True
        '
        'ckReferenciaProveedorVentas
        '
        Me.ckReferenciaProveedorVentas.AutoSize = True
        Me.ckReferenciaProveedorVentas.Location = New System.Drawing.Point(38, 135)
        Me.ckReferenciaProveedorVentas.Name = "ckReferenciaProveedorVentas"
        Me.ckReferenciaProveedorVentas.Size = New System.Drawing.Size(197, 17)
        Me.ckReferenciaProveedorVentas.TabIndex = 3
        Me.ckReferenciaProveedorVentas.Text = "Mostrar Referencia Proveedor"
        Me.ckReferenciaProveedorVentas.UseVisualStyleBackColor = True
        '
        'ckReferenciaVentas
        '
        Me.ckReferenciaVentas.AutoSize = True
        Me.ckReferenciaVentas.Location = New System.Drawing.Point(38, 20)
        Me.ckReferenciaVentas.Name = "ckReferenciaVentas"
        Me.ckReferenciaVentas.Size = New System.Drawing.Size(134, 17)
        Me.ckReferenciaVentas.TabIndex = 1
        Me.ckReferenciaVentas.Text = "Mostrar Referencia"
        Me.ckReferenciaVentas.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(685, 371)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Detalle de Compras"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ckCodBarrasProveedorCompras)
        Me.GroupBox2.Controls.Add(Me.ckCodBarrasClienteCompras)
        Me.GroupBox2.Controls.Add(Me.ckCodBarras2Compras)
        Me.GroupBox2.Controls.Add(Me.ckCodBarrasCompras)
        Me.GroupBox2.Controls.Add(Me.ckReferenciaClienteCompras)
        Me.GroupBox2.Controls.Add(Me.ckReferenciaProveedorCompras)
        Me.GroupBox2.Controls.Add(Me.ckReferenciaCompras)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(679, 184)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Campos de Referencias y Cod. de Barras en Detalle de Compras"
        '
        'ckCodBarrasProveedorCompras
        '
        Me.ckCodBarrasProveedorCompras.AutoSize = True
        Me.ckCodBarrasProveedorCompras.Location = New System.Drawing.Point(38, 158)
        Me.ckCodBarrasProveedorCompras.Name = "ckCodBarrasProveedorCompras"
        Me.ckCodBarrasProveedorCompras.Size = New System.Drawing.Size(205, 17)
        Me.ckCodBarrasProveedorCompras.TabIndex = 9
        Me.ckCodBarrasProveedorCompras.Text = "Mostrar Cod. Barras Proveedor"
        Me.ckCodBarrasProveedorCompras.UseVisualStyleBackColor = True
        '
        'ckCodBarrasClienteCompras
        '
        Me.ckCodBarrasClienteCompras.AutoSize = True
        Me.ckCodBarrasClienteCompras.Location = New System.Drawing.Point(38, 112)
        Me.ckCodBarrasClienteCompras.Name = "ckCodBarrasClienteCompras"
        Me.ckCodBarrasClienteCompras.Size = New System.Drawing.Size(186, 17)
        Me.ckCodBarrasClienteCompras.TabIndex = 8
        Me.ckCodBarrasClienteCompras.Text = "Mostrar Cod. Barras Cliente"
        Me.ckCodBarrasClienteCompras.UseVisualStyleBackColor = True
        '
        'ckCodBarras2Compras
        '
        Me.ckCodBarras2Compras.AutoSize = True
        Me.ckCodBarras2Compras.Location = New System.Drawing.Point(38, 66)
        Me.ckCodBarras2Compras.Name = "ckCodBarras2Compras"
        Me.ckCodBarras2Compras.Size = New System.Drawing.Size(153, 17)
        Me.ckCodBarras2Compras.TabIndex = 7
        Me.ckCodBarras2Compras.Text = "Mostrar Cod. Barras 2"
        Me.ckCodBarras2Compras.UseVisualStyleBackColor = True
        '
        'ckCodBarrasCompras
        '
        Me.ckCodBarrasCompras.AutoSize = True
        Me.ckCodBarrasCompras.Location = New System.Drawing.Point(38, 43)
        Me.ckCodBarrasCompras.Name = "ckCodBarrasCompras"
        Me.ckCodBarrasCompras.Size = New System.Drawing.Size(142, 17)
        Me.ckCodBarrasCompras.TabIndex = 6
        Me.ckCodBarrasCompras.Text = "Mostrar Cod. Barras"
        Me.ckCodBarrasCompras.UseVisualStyleBackColor = True
        '
        'ckReferenciaClienteCompras
        '
        Me.ckReferenciaClienteCompras.AutoSize = True
        Me.ckReferenciaClienteCompras.Location = New System.Drawing.Point(38, 89)
        Me.ckReferenciaClienteCompras.Name = "ckReferenciaClienteCompras"
        Me.ckReferenciaClienteCompras.Size = New System.Drawing.Size(178, 17)
        Me.ckReferenciaClienteCompras.TabIndex = 5
        Me.ckReferenciaClienteCompras.Text = "Mostrar Referencia Cliente"
        Me.ckReferenciaClienteCompras.UseVisualStyleBackColor = True
        '
        'ckReferenciaProveedorCompras
        '
        Me.ckReferenciaProveedorCompras.AutoSize = True
        Me.ckReferenciaProveedorCompras.Location = New System.Drawing.Point(38, 135)
        Me.ckReferenciaProveedorCompras.Name = "ckReferenciaProveedorCompras"
        Me.ckReferenciaProveedorCompras.Size = New System.Drawing.Size(197, 17)
        Me.ckReferenciaProveedorCompras.TabIndex = 3
        Me.ckReferenciaProveedorCompras.Text = "Mostrar Referencia Proveedor"
        Me.ckReferenciaProveedorCompras.UseVisualStyleBackColor = True
        '
        'ckReferenciaCompras
        '
        Me.ckReferenciaCompras.AutoSize = True
        Me.ckReferenciaCompras.Location = New System.Drawing.Point(38, 20)
        Me.ckReferenciaCompras.Name = "ckReferenciaCompras"
        Me.ckReferenciaCompras.Size = New System.Drawing.Size(134, 17)
        Me.ckReferenciaCompras.TabIndex = 1
        Me.ckReferenciaCompras.Text = "Mostrar Referencia"
        Me.ckReferenciaCompras.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Panel21)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(685, 371)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Cálculo Beneficio Artículos"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.rbBeneficioPrecio)
        Me.Panel21.Controls.Add(Me.rbBeneficioCoste)
        Me.Panel21.Location = New System.Drawing.Point(21, 16)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(221, 51)
        Me.Panel21.TabIndex = 248
        '
        'rbBeneficioPrecio
        '
        Me.rbBeneficioPrecio.AutoSize = True
        Me.rbBeneficioPrecio.Checked = True
        Me.rbBeneficioPrecio.Location = New System.Drawing.Point(9, 7)
        Me.rbBeneficioPrecio.Name = "rbBeneficioPrecio"
        Me.rbBeneficioPrecio.Size = New System.Drawing.Size(191, 17)
        Me.rbBeneficioPrecio.TabIndex = 3
        Me.rbBeneficioPrecio.TabStop = True
        Me.rbBeneficioPrecio.Text = "Beneficio según Precio Venta"
        Me.rbBeneficioPrecio.UseVisualStyleBackColor = True
        '
        'rbBeneficioCoste
        '
        Me.rbBeneficioCoste.AutoSize = True
        Me.rbBeneficioCoste.Location = New System.Drawing.Point(9, 30)
        Me.rbBeneficioCoste.Name = "rbBeneficioCoste"
        Me.rbBeneficioCoste.Size = New System.Drawing.Size(152, 17)
        Me.rbBeneficioCoste.TabIndex = 4
        Me.rbBeneficioCoste.Text = "Beneficio según Coste"
        Me.rbBeneficioCoste.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox6)
        Me.TabPage6.Controls.Add(Me.GroupBox5)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(685, 371)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Impresión de Facturas"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.rbIngles)
        Me.GroupBox6.Controls.Add(Me.rbEspañol)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 64)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(228, 48)
        Me.GroupBox6.TabIndex = 193
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Idioma Por Defecto"
        '
        'rbIngles
        '
        Me.rbIngles.AutoSize = True
        Me.rbIngles.Location = New System.Drawing.Point(110, 20)
        Me.rbIngles.Name = "rbIngles"
        Me.rbIngles.Size = New System.Drawing.Size(60, 17)
        Me.rbIngles.TabIndex = 189
        Me.rbIngles.Text = "Inglés"
        Me.rbIngles.UseVisualStyleBackColor = True
        '
        'rbEspañol
        '
        Me.rbEspañol.AutoSize = True
        Me.rbEspañol.Checked = True
        Me.rbEspañol.Location = New System.Drawing.Point(10, 20)
        Me.rbEspañol.Name = "rbEspañol"
        Me.rbEspañol.Size = New System.Drawing.Size(69, 17)
        Me.rbEspañol.TabIndex = 188
        Me.rbEspañol.TabStop = True
        Me.rbEspañol.Text = "Español"
        Me.rbEspañol.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cbTipoImpresionFacturas)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(228, 52)
        Me.GroupBox5.TabIndex = 192
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Tipo de Impresión Por Defecto"
        '
        'cbTipoImpresionFacturas
        '
        Me.cbTipoImpresionFacturas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoImpresionFacturas.FormattingEnabled = True
        Me.cbTipoImpresionFacturas.Items.AddRange(New Object() {"PLANTILLA", "NORMAL"})
        Me.cbTipoImpresionFacturas.Location = New System.Drawing.Point(6, 20)
        Me.cbTipoImpresionFacturas.Name = "cbTipoImpresionFacturas"
        Me.cbTipoImpresionFacturas.Size = New System.Drawing.Size(216, 21)
        Me.cbTipoImpresionFacturas.TabIndex = 190
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Label9)
        Me.TabPage7.Controls.Add(Me.Panel2)
        Me.TabPage7.Location = New System.Drawing.Point(4, 40)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(685, 353)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Tarifas de Precios"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Location = New System.Drawing.Point(16, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(128, 13)
        Me.Label9.TabIndex = 252
        Me.Label9.Text = "Tarifas de clientes"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rbGruposTarifas)
        Me.Panel2.Controls.Add(Me.rbTarifasIndividuales)
        Me.Panel2.Location = New System.Drawing.Point(19, 37)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(221, 51)
        Me.Panel2.TabIndex = 251
        '
        'rbGruposTarifas
        '
        Me.rbGruposTarifas.AutoSize = True
        Me.rbGruposTarifas.Location = New System.Drawing.Point(14, 30)
        Me.rbGruposTarifas.Name = "rbGruposTarifas"
        Me.rbGruposTarifas.Size = New System.Drawing.Size(173, 17)
        Me.rbGruposTarifas.TabIndex = 3
        Me.rbGruposTarifas.Text = "Asociar Grupos de Tarifas"
        Me.rbGruposTarifas.UseVisualStyleBackColor = True
        '
        'rbTarifasIndividuales
        '
        Me.rbTarifasIndividuales.AutoSize = True
        Me.rbTarifasIndividuales.Checked = True
        Me.rbTarifasIndividuales.Location = New System.Drawing.Point(14, 7)
        Me.rbTarifasIndividuales.Name = "rbTarifasIndividuales"
        Me.rbTarifasIndividuales.Size = New System.Drawing.Size(183, 17)
        Me.rbTarifasIndividuales.TabIndex = 4
        Me.rbTarifasIndividuales.TabStop = True
        Me.rbTarifasIndividuales.Text = "Asociar Tarifas Individuales"
        Me.rbTarifasIndividuales.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Label2)
        Me.TabPage8.Controls.Add(Me.Panel1)
        Me.TabPage8.Controls.Add(Me.Label10)
        Me.TabPage8.Controls.Add(Me.Panel3)
        Me.TabPage8.Location = New System.Drawing.Point(4, 40)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(685, 353)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Comisiones"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(31, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(231, 13)
        Me.Label2.TabIndex = 260
        Me.Label2.Text = "Funcionamiento de las comisiones"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbComisionesTarifa)
        Me.Panel1.Controls.Add(Me.rbComisionesRepresentantes)
        Me.Panel1.Location = New System.Drawing.Point(34, 34)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(254, 57)
        Me.Panel1.TabIndex = 259
        '
        'rbComisionesTarifa
        '
        Me.rbComisionesTarifa.AutoSize = True
        Me.rbComisionesTarifa.Checked = True
        Me.rbComisionesTarifa.Location = New System.Drawing.Point(12, 9)
        Me.rbComisionesTarifa.Name = "rbComisionesTarifa"
        Me.rbComisionesTarifa.Size = New System.Drawing.Size(148, 17)
        Me.rbComisionesTarifa.TabIndex = 3
        Me.rbComisionesTarifa.TabStop = True
        Me.rbComisionesTarifa.Text = "Comisiones por tarifa"
        Me.rbComisionesTarifa.UseVisualStyleBackColor = True
        '
        'rbComisionesRepresentantes
        '
        Me.rbComisionesRepresentantes.AutoSize = True
        Me.rbComisionesRepresentantes.Location = New System.Drawing.Point(12, 32)
        Me.rbComisionesRepresentantes.Name = "rbComisionesRepresentantes"
        Me.rbComisionesRepresentantes.Size = New System.Drawing.Size(198, 17)
        Me.rbComisionesRepresentantes.TabIndex = 4
        Me.rbComisionesRepresentantes.Text = "Comisiones por representante"
        Me.rbComisionesRepresentantes.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.Location = New System.Drawing.Point(31, 113)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(133, 13)
        Me.Label10.TabIndex = 256
        Me.Label10.Text = "Tipo de Liquidación"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.chLiqVencimientos)
        Me.Panel3.Controls.Add(Me.chLiqFacturas)
        Me.Panel3.Location = New System.Drawing.Point(34, 129)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(254, 57)
        Me.Panel3.TabIndex = 255
        '
        'chLiqVencimientos
        '
        Me.chLiqVencimientos.AutoSize = True
        Me.chLiqVencimientos.Checked = True
        Me.chLiqVencimientos.Location = New System.Drawing.Point(12, 9)
        Me.chLiqVencimientos.Name = "chLiqVencimientos"
        Me.chLiqVencimientos.Size = New System.Drawing.Size(229, 17)
        Me.chLiqVencimientos.TabIndex = 3
        Me.chLiqVencimientos.TabStop = True
        Me.chLiqVencimientos.Text = "Liquidar por Vencimentos Cobrados"
        Me.chLiqVencimientos.UseVisualStyleBackColor = True
        '
        'chLiqFacturas
        '
        Me.chLiqFacturas.AutoSize = True
        Me.chLiqFacturas.Location = New System.Drawing.Point(12, 32)
        Me.chLiqFacturas.Name = "chLiqFacturas"
        Me.chLiqFacturas.Size = New System.Drawing.Size(198, 17)
        Me.chLiqFacturas.TabIndex = 4
        Me.chLiqFacturas.Text = "Liquidar Por Factura Realizada"
        Me.chLiqFacturas.UseVisualStyleBackColor = True
        '
        'tpPreparacionesPedidos
        '
        Me.tpPreparacionesPedidos.Controls.Add(Me.GroupBox10)
        Me.tpPreparacionesPedidos.Controls.Add(Me.gbPrepracionPedidosAlmacen)
        Me.tpPreparacionesPedidos.Location = New System.Drawing.Point(4, 40)
        Me.tpPreparacionesPedidos.Name = "tpPreparacionesPedidos"
        Me.tpPreparacionesPedidos.Padding = New System.Windows.Forms.Padding(3)
        Me.tpPreparacionesPedidos.Size = New System.Drawing.Size(685, 353)
        Me.tpPreparacionesPedidos.TabIndex = 8
        Me.tpPreparacionesPedidos.Text = "Preparaciones de Pedidos"
        Me.tpPreparacionesPedidos.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.rbImpAlbPreparacionSolicitar)
        Me.GroupBox10.Controls.Add(Me.rbImpAlbPrepararacionPredefinida)
        Me.GroupBox10.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox10.Location = New System.Drawing.Point(3, 80)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(679, 77)
        Me.GroupBox10.TabIndex = 16
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Impresión de Albaranes desde Preparación de Pedidos"
        '
        'rbImpAlbPreparacionSolicitar
        '
        Me.rbImpAlbPreparacionSolicitar.AutoSize = True
        Me.rbImpAlbPreparacionSolicitar.Location = New System.Drawing.Point(48, 48)
        Me.rbImpAlbPreparacionSolicitar.Name = "rbImpAlbPreparacionSolicitar"
        Me.rbImpAlbPreparacionSolicitar.Size = New System.Drawing.Size(194, 17)
        Me.rbImpAlbPreparacionSolicitar.TabIndex = 15
        Me.rbImpAlbPreparacionSolicitar.Text = "Solicitar Diseño de Impresión"
        Me.rbImpAlbPreparacionSolicitar.UseVisualStyleBackColor = True
        '
        'rbImpAlbPrepararacionPredefinida
        '
        Me.rbImpAlbPrepararacionPredefinida.AutoSize = True
        Me.rbImpAlbPrepararacionPredefinida.Checked = True
        Me.rbImpAlbPrepararacionPredefinida.Location = New System.Drawing.Point(48, 20)
        Me.rbImpAlbPrepararacionPredefinida.Name = "rbImpAlbPrepararacionPredefinida"
        Me.rbImpAlbPrepararacionPredefinida.Size = New System.Drawing.Size(439, 17)
        Me.rbImpAlbPrepararacionPredefinida.TabIndex = 14
        Me.rbImpAlbPrepararacionPredefinida.TabStop = True
        Me.rbImpAlbPrepararacionPredefinida.Text = "Imprimir Albaranes con Diseño de Impresión Predefinido para el Cliente"
        Me.rbImpAlbPrepararacionPredefinida.UseVisualStyleBackColor = True
        '
        'gbPrepracionPedidosAlmacen
        '
        Me.gbPrepracionPedidosAlmacen.Controls.Add(Me.rbUnAlbaranPorPedido)
        Me.gbPrepracionPedidosAlmacen.Controls.Add(Me.rbUnAlbaranPorCliente)
        Me.gbPrepracionPedidosAlmacen.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbPrepracionPedidosAlmacen.Location = New System.Drawing.Point(3, 3)
        Me.gbPrepracionPedidosAlmacen.Name = "gbPrepracionPedidosAlmacen"
        Me.gbPrepracionPedidosAlmacen.Size = New System.Drawing.Size(679, 77)
        Me.gbPrepracionPedidosAlmacen.TabIndex = 15
        Me.gbPrepracionPedidosAlmacen.TabStop = False
        Me.gbPrepracionPedidosAlmacen.Text = "Generar Albaranes al Preparar Pedidos de Venta en Almacén"
        '
        'rbUnAlbaranPorPedido
        '
        Me.rbUnAlbaranPorPedido.AutoSize = True
        Me.rbUnAlbaranPorPedido.Location = New System.Drawing.Point(48, 48)
        Me.rbUnAlbaranPorPedido.Name = "rbUnAlbaranPorPedido"
        Me.rbUnAlbaranPorPedido.Size = New System.Drawing.Size(250, 17)
        Me.rbUnAlbaranPorPedido.TabIndex = 15
        Me.rbUnAlbaranPorPedido.Text = "Un Albarán por Cada Pedido Preparado"
        Me.rbUnAlbaranPorPedido.UseVisualStyleBackColor = True
        '
        'rbUnAlbaranPorCliente
        '
        Me.rbUnAlbaranPorCliente.AutoSize = True
        Me.rbUnAlbaranPorCliente.Checked = True
        Me.rbUnAlbaranPorCliente.Location = New System.Drawing.Point(48, 20)
        Me.rbUnAlbaranPorCliente.Name = "rbUnAlbaranPorCliente"
        Me.rbUnAlbaranPorCliente.Size = New System.Drawing.Size(411, 17)
        Me.rbUnAlbaranPorCliente.TabIndex = 14
        Me.rbUnAlbaranPorCliente.TabStop = True
        Me.rbUnAlbaranPorCliente.Text = "Un Albaran por Cada Cliente con los Pedidos Preparados del Mismo"
        Me.rbUnAlbaranPorCliente.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox11)
        Me.TabPage5.Controls.Add(Me.GroupBox3)
        Me.TabPage5.Location = New System.Drawing.Point(4, 40)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(685, 353)
        Me.TabPage5.TabIndex = 9
        Me.TabPage5.Text = "Control de Stock en Pedidos y Albaranes"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.rbBloquearSalidasSinStock)
        Me.GroupBox11.Controls.Add(Me.rbNoBloquearSalidasSinStock)
        Me.GroupBox11.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox11.Location = New System.Drawing.Point(3, 148)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(679, 70)
        Me.GroupBox11.TabIndex = 15
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Bloqueo Salidas sin Stock"
        '
        'rbBloquearSalidasSinStock
        '
        Me.rbBloquearSalidasSinStock.AutoSize = True
        Me.rbBloquearSalidasSinStock.Location = New System.Drawing.Point(48, 43)
        Me.rbBloquearSalidasSinStock.Name = "rbBloquearSalidasSinStock"
        Me.rbBloquearSalidasSinStock.Size = New System.Drawing.Size(235, 17)
        Me.rbBloquearSalidasSinStock.TabIndex = 19
        Me.rbBloquearSalidasSinStock.Text = "Bloquear Salidas sin Stock suficiente"
        Me.rbBloquearSalidasSinStock.UseVisualStyleBackColor = True
        '
        'rbNoBloquearSalidasSinStock
        '
        Me.rbNoBloquearSalidasSinStock.AutoSize = True
        Me.rbNoBloquearSalidasSinStock.Checked = True
        Me.rbNoBloquearSalidasSinStock.Location = New System.Drawing.Point(48, 20)
        Me.rbNoBloquearSalidasSinStock.Name = "rbNoBloquearSalidasSinStock"
        Me.rbNoBloquearSalidasSinStock.Size = New System.Drawing.Size(254, 17)
        Me.rbNoBloquearSalidasSinStock.TabIndex = 18
        Me.rbNoBloquearSalidasSinStock.TabStop = True
        Me.rbNoBloquearSalidasSinStock.Text = "No Bloquear Salidas sin Stock suficiente"
        Me.rbNoBloquearSalidasSinStock.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.gbControlPrioridadPedidos)
        Me.GroupBox3.Controls.Add(Me.rbCargarStockDisponibleAlbaranarPedidos)
        Me.GroupBox3.Controls.Add(Me.rbCargarPendienteAlbaranarPedidos)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(679, 145)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Carga de Cantidad Pendiente de Servir al Albaranar Pedidos de Venta"
        '
        'gbControlPrioridadPedidos
        '
        Me.gbControlPrioridadPedidos.Controls.Add(Me.rbControlarPrioridadPedidos)
        Me.gbControlPrioridadPedidos.Controls.Add(Me.rbNoControlarPrioridadPedidos)
        Me.gbControlPrioridadPedidos.Enabled = False
        Me.gbControlPrioridadPedidos.Location = New System.Drawing.Point(68, 66)
        Me.gbControlPrioridadPedidos.Name = "gbControlPrioridadPedidos"
        Me.gbControlPrioridadPedidos.Size = New System.Drawing.Size(510, 67)
        Me.gbControlPrioridadPedidos.TabIndex = 18
        Me.gbControlPrioridadPedidos.TabStop = False
        Me.gbControlPrioridadPedidos.Text = "Control de Prioridad de Pedidos Por Fecha de Pedido y Avisos"
        '
        'rbControlarPrioridadPedidos
        '
        Me.rbControlarPrioridadPedidos.AutoSize = True
        Me.rbControlarPrioridadPedidos.Location = New System.Drawing.Point(14, 43)
        Me.rbControlarPrioridadPedidos.Name = "rbControlarPrioridadPedidos"
        Me.rbControlarPrioridadPedidos.Size = New System.Drawing.Size(435, 17)
        Me.rbControlarPrioridadPedidos.TabIndex = 17
        Me.rbControlarPrioridadPedidos.Text = "Controlar Prioridad de Pedidos y Activar Avisos en Creación de Pedidos"
        Me.rbControlarPrioridadPedidos.UseVisualStyleBackColor = True
        '
        'rbNoControlarPrioridadPedidos
        '
        Me.rbNoControlarPrioridadPedidos.AutoSize = True
        Me.rbNoControlarPrioridadPedidos.Checked = True
        Me.rbNoControlarPrioridadPedidos.Location = New System.Drawing.Point(14, 20)
        Me.rbNoControlarPrioridadPedidos.Name = "rbNoControlarPrioridadPedidos"
        Me.rbNoControlarPrioridadPedidos.Size = New System.Drawing.Size(166, 17)
        Me.rbNoControlarPrioridadPedidos.TabIndex = 16
        Me.rbNoControlarPrioridadPedidos.TabStop = True
        Me.rbNoControlarPrioridadPedidos.Text = "No Controlar Prioridades"
        Me.rbNoControlarPrioridadPedidos.UseVisualStyleBackColor = True
        '
        'rbCargarStockDisponibleAlbaranarPedidos
        '
        Me.rbCargarStockDisponibleAlbaranarPedidos.AutoSize = True
        Me.rbCargarStockDisponibleAlbaranarPedidos.Location = New System.Drawing.Point(48, 43)
        Me.rbCargarStockDisponibleAlbaranarPedidos.Name = "rbCargarStockDisponibleAlbaranarPedidos"
        Me.rbCargarStockDisponibleAlbaranarPedidos.Size = New System.Drawing.Size(286, 17)
        Me.rbCargarStockDisponibleAlbaranarPedidos.TabIndex = 15
        Me.rbCargarStockDisponibleAlbaranarPedidos.Text = "Cargar Stock Disponible al Albaranar Pedidos"
        Me.rbCargarStockDisponibleAlbaranarPedidos.UseVisualStyleBackColor = True
        '
        'rbCargarPendienteAlbaranarPedidos
        '
        Me.rbCargarPendienteAlbaranarPedidos.AutoSize = True
        Me.rbCargarPendienteAlbaranarPedidos.Checked = True
        Me.rbCargarPendienteAlbaranarPedidos.Location = New System.Drawing.Point(48, 20)
        Me.rbCargarPendienteAlbaranarPedidos.Name = "rbCargarPendienteAlbaranarPedidos"
        Me.rbCargarPendienteAlbaranarPedidos.Size = New System.Drawing.Size(442, 17)
        Me.rbCargarPendienteAlbaranarPedidos.TabIndex = 14
        Me.rbCargarPendienteAlbaranarPedidos.TabStop = True
        Me.rbCargarPendienteAlbaranarPedidos.Text = "Cargar Cantidad Pendiente al Generar Albaran o Preparación de Pedidos"
        Me.rbCargarPendienteAlbaranarPedidos.UseVisualStyleBackColor = True
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.Panel4)
        Me.TabPage9.Controls.Add(Me.rbLecturaSeparador)
        Me.TabPage9.Controls.Add(Me.pComposicion)
        Me.TabPage9.Controls.Add(Me.rbLecturaCompuesta)
        Me.TabPage9.Controls.Add(Me.rbLecturaNormal)
        Me.TabPage9.Location = New System.Drawing.Point(4, 58)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(685, 335)
        Me.TabPage9.TabIndex = 10
        Me.TabPage9.Text = "Lectura Codigos de Barras"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtIndiceCod)
        Me.Panel4.Controls.Add(Me.Label28)
        Me.Panel4.Controls.Add(Me.txtIndiceLote)
        Me.Panel4.Controls.Add(Me.Label27)
        Me.Panel4.Controls.Add(Me.txtIndiceCant)
        Me.Panel4.Controls.Add(Me.Label22)
        Me.Panel4.Controls.Add(Me.txtIndiceRef)
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Controls.Add(Me.txtSeparador)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Location = New System.Drawing.Point(8, 198)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(669, 78)
        Me.Panel4.TabIndex = 6
        '
        'txtIndiceCod
        '
        Me.txtIndiceCod.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIndiceCod.Location = New System.Drawing.Point(552, 45)
        Me.txtIndiceCod.MaxLength = 1
        Me.txtIndiceCod.Name = "txtIndiceCod"
        Me.txtIndiceCod.Size = New System.Drawing.Size(41, 21)
        Me.txtIndiceCod.TabIndex = 24
        Me.txtIndiceCod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(446, 48)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(100, 13)
        Me.Label28.TabIndex = 23
        Me.Label28.Text = "Campo Cód Art."
        '
        'txtIndiceLote
        '
        Me.txtIndiceLote.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIndiceLote.Location = New System.Drawing.Point(386, 42)
        Me.txtIndiceLote.MaxLength = 1
        Me.txtIndiceLote.Name = "txtIndiceLote"
        Me.txtIndiceLote.Size = New System.Drawing.Size(41, 21)
        Me.txtIndiceLote.TabIndex = 22
        Me.txtIndiceLote.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(304, 45)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(76, 13)
        Me.Label27.TabIndex = 21
        Me.Label27.Text = "Campo Lote"
        '
        'txtIndiceCant
        '
        Me.txtIndiceCant.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIndiceCant.Location = New System.Drawing.Point(552, 15)
        Me.txtIndiceCant.MaxLength = 1
        Me.txtIndiceCant.Name = "txtIndiceCant"
        Me.txtIndiceCant.Size = New System.Drawing.Size(41, 21)
        Me.txtIndiceCant.TabIndex = 20
        Me.txtIndiceCant.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(443, 18)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(103, 13)
        Me.Label22.TabIndex = 19
        Me.Label22.Text = "Campo Cantidad"
        '
        'txtIndiceRef
        '
        Me.txtIndiceRef.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIndiceRef.Location = New System.Drawing.Point(387, 15)
        Me.txtIndiceRef.MaxLength = 1
        Me.txtIndiceRef.Name = "txtIndiceRef"
        Me.txtIndiceRef.Size = New System.Drawing.Size(41, 21)
        Me.txtIndiceRef.TabIndex = 18
        Me.txtIndiceRef.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(269, 18)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(113, 13)
        Me.Label21.TabIndex = 17
        Me.Label21.Text = "Campo Referencia"
        '
        'txtSeparador
        '
        Me.txtSeparador.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSeparador.Location = New System.Drawing.Point(120, 15)
        Me.txtSeparador.MaxLength = 3
        Me.txtSeparador.Name = "txtSeparador"
        Me.txtSeparador.Size = New System.Drawing.Size(41, 21)
        Me.txtSeparador.TabIndex = 16
        Me.txtSeparador.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(38, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(76, 13)
        Me.Label20.TabIndex = 15
        Me.Label20.Text = "Separador :"
        '
        'rbLecturaSeparador
        '
        Me.rbLecturaSeparador.AutoSize = True
        Me.rbLecturaSeparador.Location = New System.Drawing.Point(19, 179)
        Me.rbLecturaSeparador.Name = "rbLecturaSeparador"
        Me.rbLecturaSeparador.Size = New System.Drawing.Size(349, 17)
        Me.rbLecturaSeparador.TabIndex = 5
        Me.rbLecturaSeparador.Text = "Lectura Compuesta de Código de Barras Con Separador"
        Me.rbLecturaSeparador.UseVisualStyleBackColor = True
        '
        'pComposicion
        '
        Me.pComposicion.Controls.Add(Me.txtConcFin)
        Me.pComposicion.Controls.Add(Me.Label17)
        Me.pComposicion.Controls.Add(Me.txtConcIni)
        Me.pComposicion.Controls.Add(Me.Label16)
        Me.pComposicion.Controls.Add(Me.txtTextoConcepto)
        Me.pComposicion.Controls.Add(Me.Label15)
        Me.pComposicion.Controls.Add(Me.Label14)
        Me.pComposicion.Controls.Add(Me.txtDecCant)
        Me.pComposicion.Controls.Add(Me.Label13)
        Me.pComposicion.Controls.Add(Me.txtCantFin)
        Me.pComposicion.Controls.Add(Me.Label11)
        Me.pComposicion.Controls.Add(Me.txtCantIni)
        Me.pComposicion.Controls.Add(Me.Label12)
        Me.pComposicion.Controls.Add(Me.txtRefFin)
        Me.pComposicion.Controls.Add(Me.Label8)
        Me.pComposicion.Controls.Add(Me.txtRefIni)
        Me.pComposicion.Controls.Add(Me.Label7)
        Me.pComposicion.Location = New System.Drawing.Point(8, 80)
        Me.pComposicion.Name = "pComposicion"
        Me.pComposicion.Size = New System.Drawing.Size(669, 93)
        Me.pComposicion.TabIndex = 4
        Me.pComposicion.Visible = False
        '
        'txtConcFin
        '
        Me.txtConcFin.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConcFin.Location = New System.Drawing.Point(552, 66)
        Me.txtConcFin.MaxLength = 2
        Me.txtConcFin.Name = "txtConcFin"
        Me.txtConcFin.Size = New System.Drawing.Size(41, 21)
        Me.txtConcFin.TabIndex = 29
        Me.txtConcFin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(529, 69)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(17, 13)
        Me.Label17.TabIndex = 28
        Me.Label17.Text = "al"
        '
        'txtConcIni
        '
        Me.txtConcIni.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConcIni.Location = New System.Drawing.Point(482, 66)
        Me.txtConcIni.MaxLength = 2
        Me.txtConcIni.Name = "txtConcIni"
        Me.txtConcIni.Size = New System.Drawing.Size(41, 21)
        Me.txtConcIni.TabIndex = 27
        Me.txtConcIni.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(278, 69)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(198, 13)
        Me.Label16.TabIndex = 26
        Me.Label16.Text = "al concepto + la lectura del dígito"
        '
        'txtTextoConcepto
        '
        Me.txtTextoConcepto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTextoConcepto.Location = New System.Drawing.Point(154, 66)
        Me.txtTextoConcepto.MaxLength = 100
        Me.txtTextoConcepto.Name = "txtTextoConcepto"
        Me.txtTextoConcepto.Size = New System.Drawing.Size(111, 21)
        Me.txtTextoConcepto.TabIndex = 25
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(100, 69)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 13)
        Me.Label15.TabIndex = 24
        Me.Label15.Text = "Añadir "
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(378, 41)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(154, 13)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "últimos digitos decimales."
        '
        'txtDecCant
        '
        Me.txtDecCant.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDecCant.Location = New System.Drawing.Point(331, 38)
        Me.txtDecCant.MaxLength = 2
        Me.txtDecCant.Name = "txtDecCant"
        Me.txtDecCant.Size = New System.Drawing.Size(41, 21)
        Me.txtDecCant.TabIndex = 22
        Me.txtDecCant.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(278, 41)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(47, 13)
        Me.Label13.TabIndex = 21
        Me.Label13.Text = "con los"
        '
        'txtCantFin
        '
        Me.txtCantFin.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantFin.Location = New System.Drawing.Point(224, 38)
        Me.txtCantFin.MaxLength = 2
        Me.txtCantFin.Name = "txtCantFin"
        Me.txtCantFin.Size = New System.Drawing.Size(41, 21)
        Me.txtCantFin.TabIndex = 20
        Me.txtCantFin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(201, 41)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 13)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "al"
        '
        'txtCantIni
        '
        Me.txtCantIni.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantIni.Location = New System.Drawing.Point(154, 38)
        Me.txtCantIni.MaxLength = 2
        Me.txtCantIni.Name = "txtCantIni"
        Me.txtCantIni.Size = New System.Drawing.Size(41, 21)
        Me.txtCantIni.TabIndex = 18
        Me.txtCantIni.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(34, 41)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(114, 13)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "Cantidad del dígito"
        '
        'txtRefFin
        '
        Me.txtRefFin.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefFin.Location = New System.Drawing.Point(224, 11)
        Me.txtRefFin.MaxLength = 2
        Me.txtRefFin.Name = "txtRefFin"
        Me.txtRefFin.Size = New System.Drawing.Size(41, 21)
        Me.txtRefFin.TabIndex = 16
        Me.txtRefFin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(201, 14)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "al"
        '
        'txtRefIni
        '
        Me.txtRefIni.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefIni.Location = New System.Drawing.Point(154, 11)
        Me.txtRefIni.MaxLength = 2
        Me.txtRefIni.Name = "txtRefIni"
        Me.txtRefIni.Size = New System.Drawing.Size(41, 21)
        Me.txtRefIni.TabIndex = 14
        Me.txtRefIni.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(24, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(124, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Referencia del dígito"
        '
        'rbLecturaCompuesta
        '
        Me.rbLecturaCompuesta.AutoSize = True
        Me.rbLecturaCompuesta.Location = New System.Drawing.Point(19, 57)
        Me.rbLecturaCompuesta.Name = "rbLecturaCompuesta"
        Me.rbLecturaCompuesta.Size = New System.Drawing.Size(333, 17)
        Me.rbLecturaCompuesta.TabIndex = 3
        Me.rbLecturaCompuesta.Text = "Lectura Compuesta de Código de Barras Anchos Fijos"
        Me.rbLecturaCompuesta.UseVisualStyleBackColor = True
        '
        'rbLecturaNormal
        '
        Me.rbLecturaNormal.AutoSize = True
        Me.rbLecturaNormal.Checked = True
        Me.rbLecturaNormal.Location = New System.Drawing.Point(19, 22)
        Me.rbLecturaNormal.Name = "rbLecturaNormal"
        Me.rbLecturaNormal.Size = New System.Drawing.Size(234, 17)
        Me.rbLecturaNormal.TabIndex = 2
        Me.rbLecturaNormal.TabStop = True
        Me.rbLecturaNormal.Text = "Lectura Normal de Código de Barras"
        Me.rbLecturaNormal.UseVisualStyleBackColor = True
        '
        'tpVentasTPV
        '
        Me.tpVentasTPV.Controls.Add(Me.chClienteTPV)
        Me.tpVentasTPV.Location = New System.Drawing.Point(4, 58)
        Me.tpVentasTPV.Name = "tpVentasTPV"
        Me.tpVentasTPV.Size = New System.Drawing.Size(685, 335)
        Me.tpVentasTPV.TabIndex = 11
        Me.tpVentasTPV.Text = "Importación TPV"
        Me.tpVentasTPV.UseVisualStyleBackColor = True
        '
        'chClienteTPV
        '
        Me.chClienteTPV.AutoSize = True
        Me.chClienteTPV.Location = New System.Drawing.Point(38, 21)
        Me.chClienteTPV.Name = "chClienteTPV"
        Me.chClienteTPV.Size = New System.Drawing.Size(210, 17)
        Me.chClienteTPV.TabIndex = 2
        Me.chClienteTPV.Text = "Mantener Cliente en Ventas TPV"
        Me.chClienteTPV.UseVisualStyleBackColor = True
        '
        'tpSeriesProduccion
        '
        Me.tpSeriesProduccion.Controls.Add(Me.cbSerieAlbEntrada)
        Me.tpSeriesProduccion.Controls.Add(Me.Label19)
        Me.tpSeriesProduccion.Controls.Add(Me.cbSerieAlbSalidaP)
        Me.tpSeriesProduccion.Controls.Add(Me.Label18)
        Me.tpSeriesProduccion.Location = New System.Drawing.Point(4, 58)
        Me.tpSeriesProduccion.Name = "tpSeriesProduccion"
        Me.tpSeriesProduccion.Size = New System.Drawing.Size(685, 335)
        Me.tpSeriesProduccion.TabIndex = 12
        Me.tpSeriesProduccion.Text = "Series Albaranes Producción"
        Me.tpSeriesProduccion.UseVisualStyleBackColor = True
        '
        'cbSerieAlbEntrada
        '
        Me.cbSerieAlbEntrada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSerieAlbEntrada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSerieAlbEntrada.Location = New System.Drawing.Point(448, 52)
        Me.cbSerieAlbEntrada.Name = "cbSerieAlbEntrada"
        Me.cbSerieAlbEntrada.Size = New System.Drawing.Size(45, 21)
        Me.cbSerieAlbEntrada.TabIndex = 208
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(119, 55)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(323, 13)
        Me.Label19.TabIndex = 207
        Me.Label19.Text = "Serie para albaranes de entrada ligados a producción :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbSerieAlbSalidaP
        '
        Me.cbSerieAlbSalidaP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSerieAlbSalidaP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSerieAlbSalidaP.Location = New System.Drawing.Point(448, 16)
        Me.cbSerieAlbSalidaP.Name = "cbSerieAlbSalidaP"
        Me.cbSerieAlbSalidaP.Size = New System.Drawing.Size(45, 21)
        Me.cbSerieAlbSalidaP.TabIndex = 206
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(56, 19)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(386, 13)
        Me.Label18.TabIndex = 205
        Me.Label18.Text = "Serie para albaranes de salida a proveedor ligados a producción :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tpEDI
        '
        Me.tpEDI.Controls.Add(Me.txtGLN)
        Me.tpEDI.Controls.Add(Me.Label102)
        Me.tpEDI.Controls.Add(Me.Button3)
        Me.tpEDI.Controls.Add(Me.txtRutaFacturasEntrada)
        Me.tpEDI.Controls.Add(Me.Label26)
        Me.tpEDI.Controls.Add(Me.Button2)
        Me.tpEDI.Controls.Add(Me.txtRutaFacturasSalida)
        Me.tpEDI.Controls.Add(Me.Label25)
        Me.tpEDI.Controls.Add(Me.Button1)
        Me.tpEDI.Controls.Add(Me.txtRutaPedidosEntrada)
        Me.tpEDI.Controls.Add(Me.Label24)
        Me.tpEDI.Controls.Add(Me.btnExaminar2)
        Me.tpEDI.Controls.Add(Me.txtRutaPedidosSalida)
        Me.tpEDI.Controls.Add(Me.Label23)
        Me.tpEDI.Location = New System.Drawing.Point(4, 58)
        Me.tpEDI.Name = "tpEDI"
        Me.tpEDI.Size = New System.Drawing.Size(685, 335)
        Me.tpEDI.TabIndex = 13
        Me.tpEDI.Text = "Traspaso EDI"
        Me.tpEDI.UseVisualStyleBackColor = True
        '
        'txtGLN
        '
        Me.txtGLN.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGLN.Location = New System.Drawing.Point(214, 13)
        Me.txtGLN.MaxLength = 13
        Me.txtGLN.Name = "txtGLN"
        Me.txtGLN.Size = New System.Drawing.Size(133, 21)
        Me.txtGLN.TabIndex = 281
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(141, 17)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(70, 13)
        Me.Label102.TabIndex = 282
        Me.Label102.Text = "GLN (EDI):"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(538, 119)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(114, 24)
        Me.Button3.TabIndex = 130
        Me.Button3.Text = "&Examinar"
        '
        'txtRutaFacturasEntrada
        '
        Me.txtRutaFacturasEntrada.Location = New System.Drawing.Point(214, 121)
        Me.txtRutaFacturasEntrada.MaxLength = 300
        Me.txtRutaFacturasEntrada.Name = "txtRutaFacturasEntrada"
        Me.txtRutaFacturasEntrada.Size = New System.Drawing.Size(318, 21)
        Me.txtRutaFacturasEntrada.TabIndex = 129
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(2, 121)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(209, 18)
        Me.Label26.TabIndex = 128
        Me.Label26.Text = "Ruta para las facturas de entrada:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(538, 92)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(114, 24)
        Me.Button2.TabIndex = 127
        Me.Button2.Text = "&Examinar"
        '
        'txtRutaFacturasSalida
        '
        Me.txtRutaFacturasSalida.Location = New System.Drawing.Point(214, 94)
        Me.txtRutaFacturasSalida.MaxLength = 300
        Me.txtRutaFacturasSalida.Name = "txtRutaFacturasSalida"
        Me.txtRutaFacturasSalida.Size = New System.Drawing.Size(318, 21)
        Me.txtRutaFacturasSalida.TabIndex = 126
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(11, 94)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(200, 18)
        Me.Label25.TabIndex = 125
        Me.Label25.Text = "Ruta para las facturas de salida:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(538, 65)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(114, 24)
        Me.Button1.TabIndex = 124
        Me.Button1.Text = "&Examinar"
        '
        'txtRutaPedidosEntrada
        '
        Me.txtRutaPedidosEntrada.Location = New System.Drawing.Point(214, 67)
        Me.txtRutaPedidosEntrada.MaxLength = 300
        Me.txtRutaPedidosEntrada.Name = "txtRutaPedidosEntrada"
        Me.txtRutaPedidosEntrada.Size = New System.Drawing.Size(318, 21)
        Me.txtRutaPedidosEntrada.TabIndex = 123
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(8, 67)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(203, 18)
        Me.Label24.TabIndex = 122
        Me.Label24.Text = "Ruta para los pedidos de entrada:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnExaminar2
        '
        Me.btnExaminar2.Location = New System.Drawing.Point(538, 38)
        Me.btnExaminar2.Name = "btnExaminar2"
        Me.btnExaminar2.Size = New System.Drawing.Size(114, 24)
        Me.btnExaminar2.TabIndex = 121
        Me.btnExaminar2.Text = "&Examinar"
        '
        'txtRutaPedidosSalida
        '
        Me.txtRutaPedidosSalida.Location = New System.Drawing.Point(214, 40)
        Me.txtRutaPedidosSalida.MaxLength = 300
        Me.txtRutaPedidosSalida.Name = "txtRutaPedidosSalida"
        Me.txtRutaPedidosSalida.Size = New System.Drawing.Size(318, 21)
        Me.txtRutaPedidosSalida.TabIndex = 120
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(13, 40)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(198, 18)
        Me.Label23.TabIndex = 119
        Me.Label23.Text = "Ruta para los pedidos de salida:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Examinar
        '
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.chImpedirActualizacionBD)
        Me.TabPage10.Location = New System.Drawing.Point(4, 58)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(685, 335)
        Me.TabPage10.TabIndex = 14
        Me.TabPage10.Text = "Base de Datos"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'chImpedirActualizacionBD
        '
        Me.chImpedirActualizacionBD.AutoSize = True
        Me.chImpedirActualizacionBD.Location = New System.Drawing.Point(38, 21)
        Me.chImpedirActualizacionBD.Name = "chImpedirActualizacionBD"
        Me.chImpedirActualizacionBD.Size = New System.Drawing.Size(275, 17)
        Me.chImpedirActualizacionBD.TabIndex = 3
        Me.chImpedirActualizacionBD.Text = "No ejecutar Actualización de Base de Datos"
        Me.chImpedirActualizacionBD.UseVisualStyleBackColor = True
        '
        'dlgConfiguracionGeneral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(693, 445)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgConfiguracionGeneral"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configuración General"
        CType(Me.numAlbaranes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numVentas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCompras, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        CType(Me.udDigitosNFactura, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.tpPreparacionesPedidos.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.gbPrepracionPedidosAlmacen.ResumeLayout(False)
        Me.gbPrepracionPedidosAlmacen.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.gbControlPrioridadPedidos.ResumeLayout(False)
        Me.gbControlPrioridadPedidos.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.pComposicion.ResumeLayout(False)
        Me.pComposicion.PerformLayout()
        Me.tpVentasTPV.ResumeLayout(False)
        Me.tpVentasTPV.PerformLayout()
        Me.tpSeriesProduccion.ResumeLayout(False)
        Me.tpSeriesProduccion.PerformLayout()
        Me.tpEDI.ResumeLayout(False)
        Me.tpEDI.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
