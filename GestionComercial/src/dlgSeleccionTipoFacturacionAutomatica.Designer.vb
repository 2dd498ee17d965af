<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgSeleccionTipoFacturacionAutomatica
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgSeleccionTipoFacturacionAutomatica))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbFactAlbaran = New System.Windows.Forms.RadioButton
        Me.rbFactCliente = New System.Windows.Forms.RadioButton
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.pSeries = New System.Windows.Forms.Panel
        Me.cbSeries = New System.Windows.Forms.ComboBox
        Me.rbSerieFija = New System.Windows.Forms.RadioButton
        Me.rbMismaSerie = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtFecha = New System.Windows.Forms.DateTimePicker
        Me.rbAlbaranes = New System.Windows.Forms.RadioButton
        Me.pClientes = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.cbSerieTipoCliente = New System.Windows.Forms.ComboBox
        Me.dtHasta = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtDesde = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.rbMensual = New System.Windows.Forms.RadioButton
        Me.rbQuincenal = New System.Windows.Forms.RadioButton
        Me.rbSemanal = New System.Windows.Forms.RadioButton
        Me.rbCliente = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pSeries.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.pClientes.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox1.Controls.Add(Me.rbFactAlbaran)
        Me.GroupBox1.Controls.Add(Me.rbFactCliente)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(27, 152)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(450, 66)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Modo Generación"
        '
        'rbFactAlbaran
        '
        Me.rbFactAlbaran.AutoSize = True
        Me.rbFactAlbaran.Location = New System.Drawing.Point(15, 39)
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
        Me.rbFactCliente.Location = New System.Drawing.Point(15, 16)
        Me.rbFactCliente.Name = "rbFactCliente"
        Me.rbFactCliente.Size = New System.Drawing.Size(160, 17)
        Me.rbFactCliente.TabIndex = 0
        Me.rbFactCliente.TabStop = True
        Me.rbFactCliente.Text = "Una Factura por Cliente"
        Me.rbFactCliente.UseVisualStyleBackColor = True
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(149, 361)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(104, 27)
        Me.btnAceptar.TabIndex = 1
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(259, 361)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(104, 27)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox2.Controls.Add(Me.pSeries)
        Me.GroupBox2.Controls.Add(Me.rbSerieFija)
        Me.GroupBox2.Controls.Add(Me.rbMismaSerie)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(27, 226)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(450, 66)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Serie Generación"
        '
        'pSeries
        '
        Me.pSeries.Controls.Add(Me.cbSeries)
        Me.pSeries.Location = New System.Drawing.Point(135, 36)
        Me.pSeries.Name = "pSeries"
        Me.pSeries.Size = New System.Drawing.Size(293, 24)
        Me.pSeries.TabIndex = 2
        Me.pSeries.Visible = False
        '
        'cbSeries
        '
        Me.cbSeries.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSeries.FormattingEnabled = True
        Me.cbSeries.Location = New System.Drawing.Point(3, 0)
        Me.cbSeries.Name = "cbSeries"
        Me.cbSeries.Size = New System.Drawing.Size(189, 21)
        Me.cbSeries.TabIndex = 0
        '
        'rbSerieFija
        '
        Me.rbSerieFija.AutoSize = True
        Me.rbSerieFija.Location = New System.Drawing.Point(15, 39)
        Me.rbSerieFija.Name = "rbSerieFija"
        Me.rbSerieFija.Size = New System.Drawing.Size(115, 17)
        Me.rbSerieFija.TabIndex = 1
        Me.rbSerieFija.Text = "Utilizar la serie:"
        Me.rbSerieFija.UseVisualStyleBackColor = True
        '
        'rbMismaSerie
        '
        Me.rbMismaSerie.AutoSize = True
        Me.rbMismaSerie.Checked = True
        Me.rbMismaSerie.Location = New System.Drawing.Point(15, 16)
        Me.rbMismaSerie.Name = "rbMismaSerie"
        Me.rbMismaSerie.Size = New System.Drawing.Size(257, 17)
        Me.rbMismaSerie.TabIndex = 0
        Me.rbMismaSerie.TabStop = True
        Me.rbMismaSerie.Text = "Utilizar la misma serie que los albaranes"
        Me.rbMismaSerie.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.dtFecha)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(27, 298)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(450, 49)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Fecha Facturas"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(145, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Fecha para las facturas:"
        '
        'dtFecha
        '
        Me.dtFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecha.Location = New System.Drawing.Point(163, 22)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Size = New System.Drawing.Size(98, 21)
        Me.dtFecha.TabIndex = 0
        '
        'rbAlbaranes
        '
        Me.rbAlbaranes.AutoSize = True
        Me.rbAlbaranes.Checked = True
        Me.rbAlbaranes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAlbaranes.Location = New System.Drawing.Point(12, 12)
        Me.rbAlbaranes.Name = "rbAlbaranes"
        Me.rbAlbaranes.Size = New System.Drawing.Size(248, 17)
        Me.rbAlbaranes.TabIndex = 2
        Me.rbAlbaranes.TabStop = True
        Me.rbAlbaranes.Text = "Facturar Albaranes Seleccionados"
        Me.rbAlbaranes.UseVisualStyleBackColor = True
        '
        'pClientes
        '
        Me.pClientes.Controls.Add(Me.Label3)
        Me.pClientes.Controls.Add(Me.cbSerieTipoCliente)
        Me.pClientes.Controls.Add(Me.dtHasta)
        Me.pClientes.Controls.Add(Me.Label4)
        Me.pClientes.Controls.Add(Me.dtDesde)
        Me.pClientes.Controls.Add(Me.Label2)
        Me.pClientes.Controls.Add(Me.rbMensual)
        Me.pClientes.Controls.Add(Me.rbQuincenal)
        Me.pClientes.Controls.Add(Me.rbSemanal)
        Me.pClientes.Enabled = False
        Me.pClientes.Location = New System.Drawing.Point(8, 43)
        Me.pClientes.Name = "pClientes"
        Me.pClientes.Size = New System.Drawing.Size(496, 102)
        Me.pClientes.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(190, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 18)
        Me.Label3.TabIndex = 155
        Me.Label3.Text = "Serie a Facturar:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbSerieTipoCliente
        '
        Me.cbSerieTipoCliente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSerieTipoCliente.FormattingEnabled = True
        Me.cbSerieTipoCliente.Location = New System.Drawing.Point(313, 66)
        Me.cbSerieTipoCliente.Name = "cbSerieTipoCliente"
        Me.cbSerieTipoCliente.Size = New System.Drawing.Size(97, 21)
        Me.cbSerieTipoCliente.TabIndex = 154
        '
        'dtHasta
        '
        Me.dtHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta.Location = New System.Drawing.Point(315, 41)
        Me.dtHasta.Name = "dtHasta"
        Me.dtHasta.Size = New System.Drawing.Size(95, 21)
        Me.dtHasta.TabIndex = 151
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(261, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 15)
        Me.Label4.TabIndex = 153
        Me.Label4.Text = "Hasta:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtDesde
        '
        Me.dtDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde.Location = New System.Drawing.Point(315, 14)
        Me.dtDesde.Name = "dtDesde"
        Me.dtDesde.Size = New System.Drawing.Size(95, 21)
        Me.dtDesde.TabIndex = 150
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(261, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 15)
        Me.Label2.TabIndex = 152
        Me.Label2.Text = "Desde:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'rbMensual
        '
        Me.rbMensual.AutoSize = True
        Me.rbMensual.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.rbMensual.Location = New System.Drawing.Point(37, 67)
        Me.rbMensual.Name = "rbMensual"
        Me.rbMensual.Size = New System.Drawing.Size(137, 17)
        Me.rbMensual.TabIndex = 4
        Me.rbMensual.Text = "Cllientes Mensuales"
        Me.rbMensual.UseVisualStyleBackColor = True
        '
        'rbQuincenal
        '
        Me.rbQuincenal.AutoSize = True
        Me.rbQuincenal.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.rbQuincenal.Location = New System.Drawing.Point(37, 44)
        Me.rbQuincenal.Name = "rbQuincenal"
        Me.rbQuincenal.Size = New System.Drawing.Size(147, 17)
        Me.rbQuincenal.TabIndex = 3
        Me.rbQuincenal.Text = "Cllientes Quincenales"
        Me.rbQuincenal.UseVisualStyleBackColor = True
        '
        'rbSemanal
        '
        Me.rbSemanal.AutoSize = True
        Me.rbSemanal.Checked = True
        Me.rbSemanal.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.rbSemanal.Location = New System.Drawing.Point(37, 21)
        Me.rbSemanal.Name = "rbSemanal"
        Me.rbSemanal.Size = New System.Drawing.Size(138, 17)
        Me.rbSemanal.TabIndex = 2
        Me.rbSemanal.TabStop = True
        Me.rbSemanal.Text = "Clientes Semanales"
        Me.rbSemanal.UseVisualStyleBackColor = True
        '
        'rbCliente
        '
        Me.rbCliente.AutoSize = True
        Me.rbCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCliente.Location = New System.Drawing.Point(12, 35)
        Me.rbCliente.Name = "rbCliente"
        Me.rbCliente.Size = New System.Drawing.Size(226, 17)
        Me.rbCliente.TabIndex = 3
        Me.rbCliente.Text = "Facturar Según Tipo de Cliente"
        Me.rbCliente.UseVisualStyleBackColor = True
        '
        'dlgSeleccionTipoFacturacionAutomatica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(512, 396)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.rbCliente)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.pClientes)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.rbAlbaranes)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "dlgSeleccionTipoFacturacionAutomatica"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Selección Tipo Facturación Automática"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pSeries.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pClientes.ResumeLayout(False)
        Me.pClientes.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents rbFactAlbaran As System.Windows.Forms.RadioButton
    Friend WithEvents rbFactCliente As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbSerieFija As System.Windows.Forms.RadioButton
    Friend WithEvents rbMismaSerie As System.Windows.Forms.RadioButton
    Friend WithEvents pSeries As System.Windows.Forms.Panel
    Friend WithEvents cbSeries As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents rbAlbaranes As System.Windows.Forms.RadioButton
    Friend WithEvents pClientes As System.Windows.Forms.Panel
    Friend WithEvents rbCliente As System.Windows.Forms.RadioButton
    Friend WithEvents rbQuincenal As System.Windows.Forms.RadioButton
    Friend WithEvents rbSemanal As System.Windows.Forms.RadioButton
    Friend WithEvents rbMensual As System.Windows.Forms.RadioButton
    Friend WithEvents dtHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbSerieTipoCliente As System.Windows.Forms.ComboBox
End Class
