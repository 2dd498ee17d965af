<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgConfigContabilidad
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgConfigContabilidad))
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSubDevoluciones = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtPagoContado = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSuplidos = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCompras = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCobro = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDigitos = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtVentas = New System.Windows.Forms.TextBox()
        Me.cbTraspaso = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtIdEmpresaA3 = New System.Windows.Forms.TextBox()
        Me.cbAsignacion = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbTipoContab = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.gbAgrupacionCobros = New System.Windows.Forms.GroupBox()
        Me.cbAgrupacion3Cobros = New System.Windows.Forms.ComboBox()
        Me.cbAgrupacion2Cobros = New System.Windows.Forms.ComboBox()
        Me.cbAgrupacion1Cobros = New System.Windows.Forms.ComboBox()
        Me.rbAgruparCobros = New System.Windows.Forms.RadioButton()
        Me.rbNoAgruparCobros = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gbAgrupacionCobros.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(106, 8)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 1
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(240, 8)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtSubDevoluciones)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtPagoContado)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtSuplidos)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtCompras)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtCobro)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtDigitos)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtVentas)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 73)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(393, 221)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(51, 101)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 18)
        Me.Label1.TabIndex = 131
        Me.Label1.Text = "Subcta. Gastos Devs.:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtSubDevoluciones
        '
        Me.txtSubDevoluciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubDevoluciones.Location = New System.Drawing.Point(198, 98)
        Me.txtSubDevoluciones.MaxLength = 12
        Me.txtSubDevoluciones.Name = "txtSubDevoluciones"
        Me.txtSubDevoluciones.Size = New System.Drawing.Size(152, 21)
        Me.txtSubDevoluciones.TabIndex = 130
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(22, 182)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(170, 18)
        Me.Label7.TabIndex = 129
        Me.Label7.Text = "Cuenta pago contado:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtPagoContado
        '
        Me.txtPagoContado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPagoContado.Location = New System.Drawing.Point(198, 179)
        Me.txtPagoContado.MaxLength = 12
        Me.txtPagoContado.Name = "txtPagoContado"
        Me.txtPagoContado.Size = New System.Drawing.Size(152, 21)
        Me.txtPagoContado.TabIndex = 128
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(33, 155)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(159, 18)
        Me.Label5.TabIndex = 125
        Me.Label5.Text = "Cuenta para suplidos:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtSuplidos
        '
        Me.txtSuplidos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSuplidos.Location = New System.Drawing.Point(198, 152)
        Me.txtSuplidos.MaxLength = 12
        Me.txtSuplidos.Name = "txtSuplidos"
        Me.txtSuplidos.Size = New System.Drawing.Size(152, 21)
        Me.txtSuplidos.TabIndex = 124
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(179, 18)
        Me.Label3.TabIndex = 123
        Me.Label3.Text = "Cuenta General de compras:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtCompras
        '
        Me.txtCompras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompras.Location = New System.Drawing.Point(198, 125)
        Me.txtCompras.MaxLength = 12
        Me.txtCompras.Name = "txtCompras"
        Me.txtCompras.Size = New System.Drawing.Size(152, 21)
        Me.txtCompras.TabIndex = 122
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(176, 18)
        Me.Label4.TabIndex = 121
        Me.Label4.Text = "Cta. para cobros efectivo:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtCobro
        '
        Me.txtCobro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCobro.Location = New System.Drawing.Point(198, 72)
        Me.txtCobro.MaxLength = 12
        Me.txtCobro.Name = "txtCobro"
        Me.txtCobro.Size = New System.Drawing.Size(152, 21)
        Me.txtCobro.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(69, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(123, 18)
        Me.Label2.TabIndex = 117
        Me.Label2.Text = "Dígitos subcuentas:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtDigitos
        '
        Me.txtDigitos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDigitos.Location = New System.Drawing.Point(198, 18)
        Me.txtDigitos.MaxLength = 12
        Me.txtDigitos.Name = "txtDigitos"
        Me.txtDigitos.Size = New System.Drawing.Size(30, 21)
        Me.txtDigitos.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(13, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(179, 18)
        Me.Label12.TabIndex = 114
        Me.Label12.Text = "Cuenta General de ventas:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtVentas
        '
        Me.txtVentas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVentas.Location = New System.Drawing.Point(198, 45)
        Me.txtVentas.MaxLength = 12
        Me.txtVentas.Name = "txtVentas"
        Me.txtVentas.Size = New System.Drawing.Size(152, 21)
        Me.txtVentas.TabIndex = 1
        '
        'cbTraspaso
        '
        Me.cbTraspaso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTraspaso.Items.AddRange(New Object() {"Contaplus", "A3"})
        Me.cbTraspaso.Location = New System.Drawing.Point(108, 12)
        Me.cbTraspaso.Name = "cbTraspaso"
        Me.cbTraspaso.Size = New System.Drawing.Size(168, 21)
        Me.cbTraspaso.TabIndex = 111
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(24, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 18)
        Me.Label9.TabIndex = 110
        Me.Label9.Text = "Traspaso a:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(70, 42)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(113, 18)
        Me.Label8.TabIndex = 116
        Me.Label8.Text = "Id. Empresa A3:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtIdEmpresaA3
        '
        Me.txtIdEmpresaA3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdEmpresaA3.Location = New System.Drawing.Point(186, 39)
        Me.txtIdEmpresaA3.MaxLength = 5
        Me.txtIdEmpresaA3.Name = "txtIdEmpresaA3"
        Me.txtIdEmpresaA3.Size = New System.Drawing.Size(90, 21)
        Me.txtIdEmpresaA3.TabIndex = 115
        '
        'cbAsignacion
        '
        Me.cbAsignacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAsignacion.Items.AddRange(New Object() {"Código del cliente", "Código consecutivo al último"})
        Me.cbAsignacion.Location = New System.Drawing.Point(129, 307)
        Me.cbAsignacion.Name = "cbAsignacion"
        Me.cbAsignacion.Size = New System.Drawing.Size(271, 21)
        Me.cbAsignacion.TabIndex = 118
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(4, 301)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(119, 30)
        Me.Label6.TabIndex = 117
        Me.Label6.Text = "Asignar Cuenta Contab. Cliente:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbTipoContab
        '
        Me.cbTipoContab.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoContab.Items.AddRange(New Object() {"Contab. sólo el cobro", "Contab. recepción y cobro", "Contab. negociación y cobro", "Contab. adelanto, recepción y cobro"})
        Me.cbTipoContab.Location = New System.Drawing.Point(131, 11)
        Me.cbTipoContab.Name = "cbTipoContab"
        Me.cbTipoContab.Size = New System.Drawing.Size(269, 21)
        Me.cbTipoContab.TabIndex = 120
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(6, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(119, 30)
        Me.Label10.TabIndex = 119
        Me.Label10.Text = "Tipo de Contab. Cobro:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(416, 367)
        Me.TabControl1.TabIndex = 121
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.cbTraspaso)
        Me.TabPage1.Controls.Add(Me.cbAsignacion)
        Me.TabPage1.Controls.Add(Me.txtIdEmpresaA3)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(408, 341)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Configuración General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.cbTipoContab)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(408, 341)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Contabilización de Cobros (Solo Contaplus)"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.gbAgrupacionCobros)
        Me.GroupBox2.Controls.Add(Me.rbAgruparCobros)
        Me.GroupBox2.Controls.Add(Me.rbNoAgruparCobros)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 47)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(394, 288)
        Me.GroupBox2.TabIndex = 121
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Agrupar Cobros"
        '
        'gbAgrupacionCobros
        '
        Me.gbAgrupacionCobros.Controls.Add(Me.cbAgrupacion3Cobros)
        Me.gbAgrupacionCobros.Controls.Add(Me.cbAgrupacion2Cobros)
        Me.gbAgrupacionCobros.Controls.Add(Me.cbAgrupacion1Cobros)
        Me.gbAgrupacionCobros.Enabled = False
        Me.gbAgrupacionCobros.Location = New System.Drawing.Point(62, 91)
        Me.gbAgrupacionCobros.Name = "gbAgrupacionCobros"
        Me.gbAgrupacionCobros.Size = New System.Drawing.Size(219, 108)
        Me.gbAgrupacionCobros.TabIndex = 124
        Me.gbAgrupacionCobros.TabStop = False
        Me.gbAgrupacionCobros.Text = "Agrupar Por"
        '
        'cbAgrupacion3Cobros
        '
        Me.cbAgrupacion3Cobros.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAgrupacion3Cobros.Items.AddRange(New Object() {"<Ninguno>", "Fecha", "Clase", "Documento"})
        Me.cbAgrupacion3Cobros.Location = New System.Drawing.Point(18, 74)
        Me.cbAgrupacion3Cobros.Name = "cbAgrupacion3Cobros"
        Me.cbAgrupacion3Cobros.Size = New System.Drawing.Size(182, 21)
        Me.cbAgrupacion3Cobros.TabIndex = 123
        '
        'cbAgrupacion2Cobros
        '
        Me.cbAgrupacion2Cobros.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAgrupacion2Cobros.Items.AddRange(New Object() {"<Ninguno>", "Fecha", "Clase", "Documento"})
        Me.cbAgrupacion2Cobros.Location = New System.Drawing.Point(18, 47)
        Me.cbAgrupacion2Cobros.Name = "cbAgrupacion2Cobros"
        Me.cbAgrupacion2Cobros.Size = New System.Drawing.Size(182, 21)
        Me.cbAgrupacion2Cobros.TabIndex = 122
        '
        'cbAgrupacion1Cobros
        '
        Me.cbAgrupacion1Cobros.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAgrupacion1Cobros.Items.AddRange(New Object() {"<Ninguno>", "Fecha", "Clase", "Documento"})
        Me.cbAgrupacion1Cobros.Location = New System.Drawing.Point(18, 20)
        Me.cbAgrupacion1Cobros.Name = "cbAgrupacion1Cobros"
        Me.cbAgrupacion1Cobros.Size = New System.Drawing.Size(182, 21)
        Me.cbAgrupacion1Cobros.TabIndex = 121
        '
        'rbAgruparCobros
        '
        Me.rbAgruparCobros.AutoSize = True
        Me.rbAgruparCobros.Location = New System.Drawing.Point(27, 68)
        Me.rbAgruparCobros.Name = "rbAgruparCobros"
        Me.rbAgruparCobros.Size = New System.Drawing.Size(116, 17)
        Me.rbAgruparCobros.TabIndex = 123
        Me.rbAgruparCobros.Text = "Agrupar Cobros"
        Me.rbAgruparCobros.UseVisualStyleBackColor = True
        '
        'rbNoAgruparCobros
        '
        Me.rbNoAgruparCobros.AutoSize = True
        Me.rbNoAgruparCobros.Checked = True
        Me.rbNoAgruparCobros.Location = New System.Drawing.Point(27, 34)
        Me.rbNoAgruparCobros.Name = "rbNoAgruparCobros"
        Me.rbNoAgruparCobros.Size = New System.Drawing.Size(135, 17)
        Me.rbNoAgruparCobros.TabIndex = 122
        Me.rbNoAgruparCobros.TabStop = True
        Me.rbNoAgruparCobros.Text = "No Agrupar Cobros"
        Me.rbNoAgruparCobros.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnAceptar)
        Me.Panel1.Controls.Add(Me.btnCancelar)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 367)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(416, 46)
        Me.Panel1.TabIndex = 122
        '
        'dlgConfigContabilidad
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(416, 413)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgConfigContabilidad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configuración General de Contabilidad"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gbAgrupacionCobros.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtVentas As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDigitos As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCobro As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtCompras As System.Windows.Forms.TextBox
    Friend WithEvents txtSuplidos As System.Windows.Forms.TextBox
    Friend WithEvents cbTraspaso As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtIdEmpresaA3 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSubDevoluciones As System.Windows.Forms.TextBox
    Friend WithEvents cbAsignacion As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbTipoContab As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents gbAgrupacionCobros As System.Windows.Forms.GroupBox
    Friend WithEvents cbAgrupacion3Cobros As System.Windows.Forms.ComboBox
    Friend WithEvents cbAgrupacion2Cobros As System.Windows.Forms.ComboBox
    Friend WithEvents cbAgrupacion1Cobros As System.Windows.Forms.ComboBox
    Friend WithEvents rbAgruparCobros As System.Windows.Forms.RadioButton
    Friend WithEvents rbNoAgruparCobros As System.Windows.Forms.RadioButton
    Friend WithEvents txtPagoContado As System.Windows.Forms.TextBox
End Class
