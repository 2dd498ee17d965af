<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgSubCuentas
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

    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtSubEmitidas As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents dgIVA As System.Windows.Forms.DataGrid
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCobro As System.Windows.Forms.TextBox
    Friend WithEvents Groupbox2 As System.Windows.Forms.GroupBox
    Friend WithEvents dgBancos As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents cDescIVA As GestionComercial.FormattableTextBoxColumn
    Friend WithEvents cValorIVA As GestionComercial.FormattableTextBoxColumn
    Friend WithEvents cSubIVA As GestionComercial.DataGridTextoF
    Friend WithEvents DataGridTableStyle2 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents cBanco As GestionComercial.FormattableTextBoxColumn
    Friend WithEvents cSubctaBancaria As GestionComercial.DataGridTextoF
    Friend WithEvents cSubRecargo As GestionComercial.DataGridTextoF
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtPagoContado As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSuplidos As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCompras As System.Windows.Forms.TextBox
    Friend WithEvents cSoportado As GestionComercial.DataGridTextoF
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents dgRetenciones As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle3 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents cDescRet As GestionComercial.FormattableTextBoxColumn
    Friend WithEvents cValorRet As GestionComercial.FormattableTextBoxColumn
    Friend WithEvents cSubRet As GestionComercial.DataGridTextoF
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSubDevoluciones As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgSubCuentas))
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.dgRetenciones = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle3 = New System.Windows.Forms.DataGridTableStyle
        Me.cDescRet = New GestionComercial.FormattableTextBoxColumn
        Me.cValorRet = New GestionComercial.FormattableTextBoxColumn
        Me.cSubRet = New GestionComercial.DataGridTextoF
        Me.Groupbox2 = New System.Windows.Forms.GroupBox
        Me.dgBancos = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle2 = New System.Windows.Forms.DataGridTableStyle
        Me.cBanco = New GestionComercial.FormattableTextBoxColumn
        Me.cSubctaBancaria = New GestionComercial.DataGridTextoF
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.dgIVA = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.cDescIVA = New GestionComercial.FormattableTextBoxColumn
        Me.cValorIVA = New GestionComercial.FormattableTextBoxColumn
        Me.cSubIVA = New GestionComercial.DataGridTextoF
        Me.cSubRecargo = New GestionComercial.DataGridTextoF
        Me.cSoportado = New GestionComercial.DataGridTextoF
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtPagoContado = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtSuplidos = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtCompras = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtCobro = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtSubEmitidas = New System.Windows.Forms.TextBox
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSubDevoluciones = New System.Windows.Forms.TextBox
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgRetenciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Groupbox2.SuspendLayout()
        CType(Me.dgBancos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgIVA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.GroupBox3)
        Me.GroupBox4.Controls.Add(Me.Groupbox2)
        Me.GroupBox4.Controls.Add(Me.GroupBox1)
        Me.GroupBox4.Controls.Add(Me.GroupBox6)
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(6, 5)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(555, 533)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.dgRetenciones)
        Me.GroupBox3.Location = New System.Drawing.Point(9, 431)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(537, 93)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Subcuentas Retenciones"
        '
        'dgRetenciones
        '
        Me.dgRetenciones.AllowSorting = False
        Me.dgRetenciones.BackgroundColor = System.Drawing.Color.White
        Me.dgRetenciones.CaptionFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgRetenciones.CaptionVisible = False
        Me.dgRetenciones.DataMember = ""
        Me.dgRetenciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgRetenciones.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgRetenciones.Location = New System.Drawing.Point(9, 18)
        Me.dgRetenciones.Name = "dgRetenciones"
        Me.dgRetenciones.ReadOnly = True
        Me.dgRetenciones.Size = New System.Drawing.Size(519, 66)
        Me.dgRetenciones.TabIndex = 0
        Me.dgRetenciones.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.DataGridTableStyle3})
        '
        'DataGridTableStyle3
        '
        Me.DataGridTableStyle3.AllowSorting = False
        Me.DataGridTableStyle3.DataGrid = Me.dgRetenciones
        Me.DataGridTableStyle3.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.cDescRet, Me.cValorRet, Me.cSubRet})
        Me.DataGridTableStyle3.HeaderFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridTableStyle3.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridTableStyle3.MappingName = "Retenciones"
        Me.DataGridTableStyle3.ReadOnly = True
        '
        'cDescRet
        '
        Me.cDescRet.Format = ""
        Me.cDescRet.FormatInfo = Nothing
        Me.cDescRet.HeaderText = "Descripción"
        Me.cDescRet.MappingName = "Nombre"
        Me.cDescRet.NullText = ""
        Me.cDescRet.Width = 150
        '
        'cValorRet
        '
        Me.cValorRet.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.cValorRet.Format = ""
        Me.cValorRet.FormatInfo = Nothing
        Me.cValorRet.HeaderText = "Valor'"
        Me.cValorRet.MappingName = "Valor"
        Me.cValorRet.NullText = ""
        Me.cValorRet.Width = 50
        '
        'cSubRet
        '
        Me.cSubRet.Format = ""
        Me.cSubRet.FormatInfo = Nothing
        Me.cSubRet.HeaderText = "Subcta. Ret."
        Me.cSubRet.MappingName = "Subcuenta"
        Me.cSubRet.NullText = ""
        Me.cSubRet.Width = 75
        '
        'Groupbox2
        '
        Me.Groupbox2.Controls.Add(Me.dgBancos)
        Me.Groupbox2.Location = New System.Drawing.Point(9, 323)
        Me.Groupbox2.Name = "Groupbox2"
        Me.Groupbox2.Size = New System.Drawing.Size(537, 105)
        Me.Groupbox2.TabIndex = 2
        Me.Groupbox2.TabStop = False
        Me.Groupbox2.Text = "Subcuentas Bancarias"
        '
        'dgBancos
        '
        Me.dgBancos.AllowSorting = False
        Me.dgBancos.BackgroundColor = System.Drawing.Color.White
        Me.dgBancos.CaptionVisible = False
        Me.dgBancos.DataMember = ""
        Me.dgBancos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgBancos.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgBancos.Location = New System.Drawing.Point(9, 18)
        Me.dgBancos.Name = "dgBancos"
        Me.dgBancos.ReadOnly = True
        Me.dgBancos.Size = New System.Drawing.Size(519, 75)
        Me.dgBancos.TabIndex = 0
        Me.dgBancos.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.DataGridTableStyle2})
        '
        'DataGridTableStyle2
        '
        Me.DataGridTableStyle2.AllowSorting = False
        Me.DataGridTableStyle2.DataGrid = Me.dgBancos
        Me.DataGridTableStyle2.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.cBanco, Me.cSubctaBancaria})
        Me.DataGridTableStyle2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridTableStyle2.MappingName = "Bancos"
        Me.DataGridTableStyle2.ReadOnly = True
        '
        'cBanco
        '
        Me.cBanco.Format = ""
        Me.cBanco.FormatInfo = Nothing
        Me.cBanco.HeaderText = "Entidad Bancaria"
        Me.cBanco.MappingName = "Nombre"
        Me.cBanco.NullText = ""
        Me.cBanco.Width = 200
        '
        'cSubctaBancaria
        '
        Me.cSubctaBancaria.Format = ""
        Me.cSubctaBancaria.FormatInfo = Nothing
        Me.cSubctaBancaria.HeaderText = "Subcuenta"
        Me.cSubctaBancaria.MappingName = "Subcuenta"
        Me.cSubctaBancaria.NullText = ""
        Me.cSubctaBancaria.Width = 80
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dgIVA)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 197)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(537, 123)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Subcuentas IVA"
        '
        'dgIVA
        '
        Me.dgIVA.AllowSorting = False
        Me.dgIVA.BackgroundColor = System.Drawing.Color.White
        Me.dgIVA.CaptionVisible = False
        Me.dgIVA.DataMember = ""
        Me.dgIVA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgIVA.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgIVA.Location = New System.Drawing.Point(9, 18)
        Me.dgIVA.Name = "dgIVA"
        Me.dgIVA.ReadOnly = True
        Me.dgIVA.Size = New System.Drawing.Size(519, 93)
        Me.dgIVA.TabIndex = 0
        Me.dgIVA.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.DataGridTableStyle1})
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.AllowSorting = False
        Me.DataGridTableStyle1.DataGrid = Me.dgIVA
        Me.DataGridTableStyle1.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.cDescIVA, Me.cValorIVA, Me.cSubIVA, Me.cSubRecargo, Me.cSoportado})
        Me.DataGridTableStyle1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridTableStyle1.MappingName = "IVA"
        Me.DataGridTableStyle1.ReadOnly = True
        '
        'cDescIVA
        '
        Me.cDescIVA.Format = ""
        Me.cDescIVA.FormatInfo = Nothing
        Me.cDescIVA.HeaderText = "Descripción"
        Me.cDescIVA.MappingName = "Nombre"
        Me.cDescIVA.NullText = ""
        Me.cDescIVA.Width = 150
        '
        'cValorIVA
        '
        Me.cValorIVA.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.cValorIVA.Format = ""
        Me.cValorIVA.FormatInfo = Nothing
        Me.cValorIVA.HeaderText = "Valor'"
        Me.cValorIVA.MappingName = "Valor"
        Me.cValorIVA.NullText = ""
        Me.cValorIVA.Width = 50
        '
        'cSubIVA
        '
        Me.cSubIVA.Format = ""
        Me.cSubIVA.FormatInfo = Nothing
        Me.cSubIVA.HeaderText = "Subcta. IVA"
        Me.cSubIVA.MappingName = "Subcuenta"
        Me.cSubIVA.NullText = ""
        Me.cSubIVA.Width = 80
        '
        'cSubRecargo
        '
        Me.cSubRecargo.Format = ""
        Me.cSubRecargo.FormatInfo = Nothing
        Me.cSubRecargo.HeaderText = "Subcta. recargo"
        Me.cSubRecargo.MappingName = "SubcuentaRecargo"
        Me.cSubRecargo.NullText = ""
        Me.cSubRecargo.Width = 75
        '
        'cSoportado
        '
        Me.cSoportado.Format = ""
        Me.cSoportado.FormatInfo = Nothing
        Me.cSoportado.HeaderText = "Subcta. Soportado"
        Me.cSoportado.MappingName = "SubcuentaSoportado"
        Me.cSoportado.NullText = ""
        Me.cSoportado.Width = 75
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label1)
        Me.GroupBox6.Controls.Add(Me.txtSubDevoluciones)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.txtPagoContado)
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Controls.Add(Me.txtSuplidos)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.txtCompras)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.txtCobro)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.txtSubEmitidas)
        Me.GroupBox6.Location = New System.Drawing.Point(9, 12)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(354, 179)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Subcuentas Generales"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(60, 122)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(152, 18)
        Me.Label7.TabIndex = 137
        Me.Label7.Text = "Cuenta pago contado:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtPagoContado
        '
        Me.txtPagoContado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPagoContado.Location = New System.Drawing.Point(216, 119)
        Me.txtPagoContado.MaxLength = 12
        Me.txtPagoContado.Name = "txtPagoContado"
        Me.txtPagoContado.Size = New System.Drawing.Size(108, 21)
        Me.txtPagoContado.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(54, 97)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(159, 18)
        Me.Label5.TabIndex = 133
        Me.Label5.Text = "Cuenta para suplidos:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtSuplidos
        '
        Me.txtSuplidos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSuplidos.Location = New System.Drawing.Point(216, 94)
        Me.txtSuplidos.MaxLength = 12
        Me.txtSuplidos.Name = "txtSuplidos"
        Me.txtSuplidos.Size = New System.Drawing.Size(108, 21)
        Me.txtSuplidos.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(60, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(153, 18)
        Me.Label2.TabIndex = 131
        Me.Label2.Text = "Cuenta de compras:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtCompras
        '
        Me.txtCompras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompras.Location = New System.Drawing.Point(216, 70)
        Me.txtCompras.MaxLength = 12
        Me.txtCompras.Name = "txtCompras"
        Me.txtCompras.Size = New System.Drawing.Size(108, 21)
        Me.txtCompras.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(9, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(204, 18)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Subcta. para cobros efectivo:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtCobro
        '
        Me.txtCobro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCobro.Location = New System.Drawing.Point(216, 46)
        Me.txtCobro.MaxLength = 12
        Me.txtCobro.Name = "txtCobro"
        Me.txtCobro.Size = New System.Drawing.Size(108, 21)
        Me.txtCobro.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(9, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(204, 18)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "Subcta. Contable para ventas:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtSubEmitidas
        '
        Me.txtSubEmitidas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubEmitidas.Location = New System.Drawing.Point(216, 21)
        Me.txtSubEmitidas.MaxLength = 12
        Me.txtSubEmitidas.Name = "txtSubEmitidas"
        Me.txtSubEmitidas.Size = New System.Drawing.Size(108, 21)
        Me.txtSubEmitidas.TabIndex = 0
        '
        'btnAceptar
        '
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(459, 544)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(84, 27)
        Me.btnAceptar.TabIndex = 1
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(369, 544)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(84, 27)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 146)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 18)
        Me.Label1.TabIndex = 139
        Me.Label1.Text = "Cuenta gastos devoluciones :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtSubDevoluciones
        '
        Me.txtSubDevoluciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubDevoluciones.Location = New System.Drawing.Point(216, 143)
        Me.txtSubDevoluciones.MaxLength = 12
        Me.txtSubDevoluciones.Name = "txtSubDevoluciones"
        Me.txtSubDevoluciones.Size = New System.Drawing.Size(108, 21)
        Me.txtSubDevoluciones.TabIndex = 138
        '
        'dlgSubCuentas
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(567, 583)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.GroupBox4)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgSubCuentas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuración de Subcuentas"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.dgRetenciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Groupbox2.ResumeLayout(False)
        CType(Me.dgBancos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgIVA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
