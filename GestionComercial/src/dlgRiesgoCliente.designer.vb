<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgRiesgoCliente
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgRiesgoCliente))
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.lbRiesgoSuperado = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.lbTotalRiesgo = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.lbRiesgoFacturas = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.lbRiesgoAlbaranes = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.lbRiesgoPedidos = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbRiesgoMaximo = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbTotalDisponible = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbTotalExcedido = New System.Windows.Forms.Label
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.GroupBox9.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label5)
        Me.GroupBox9.Controls.Add(Me.Label6)
        Me.GroupBox9.Controls.Add(Me.lbTotalExcedido)
        Me.GroupBox9.Controls.Add(Me.Label3)
        Me.GroupBox9.Controls.Add(Me.Label4)
        Me.GroupBox9.Controls.Add(Me.lbTotalDisponible)
        Me.GroupBox9.Controls.Add(Me.Label1)
        Me.GroupBox9.Controls.Add(Me.Label2)
        Me.GroupBox9.Controls.Add(Me.lbRiesgoMaximo)
        Me.GroupBox9.Controls.Add(Me.lbRiesgoSuperado)
        Me.GroupBox9.Controls.Add(Me.Label80)
        Me.GroupBox9.Controls.Add(Me.Label81)
        Me.GroupBox9.Controls.Add(Me.Label82)
        Me.GroupBox9.Controls.Add(Me.lbTotalRiesgo)
        Me.GroupBox9.Controls.Add(Me.Label83)
        Me.GroupBox9.Controls.Add(Me.Label84)
        Me.GroupBox9.Controls.Add(Me.lbRiesgoFacturas)
        Me.GroupBox9.Controls.Add(Me.Label85)
        Me.GroupBox9.Controls.Add(Me.Label86)
        Me.GroupBox9.Controls.Add(Me.Label87)
        Me.GroupBox9.Controls.Add(Me.lbRiesgoAlbaranes)
        Me.GroupBox9.Controls.Add(Me.Label88)
        Me.GroupBox9.Controls.Add(Me.lbRiesgoPedidos)
        Me.GroupBox9.Controls.Add(Me.Label89)
        Me.GroupBox9.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox9.Size = New System.Drawing.Size(312, 260)
        Me.GroupBox9.TabIndex = 14
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Riesgo del Cliente"
        '
        'lbRiesgoSuperado
        '
        Me.lbRiesgoSuperado.BackColor = System.Drawing.Color.Salmon
        Me.lbRiesgoSuperado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRiesgoSuperado.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRiesgoSuperado.Location = New System.Drawing.Point(6, 198)
        Me.lbRiesgoSuperado.Name = "lbRiesgoSuperado"
        Me.lbRiesgoSuperado.Size = New System.Drawing.Size(300, 53)
        Me.lbRiesgoSuperado.TabIndex = 177
        Me.lbRiesgoSuperado.Text = "PRECAUCIÓN SE HA SUPERADO EL RIESGO"
        Me.lbRiesgoSuperado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbRiesgoSuperado.Visible = False
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(284, 45)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(16, 13)
        Me.Label80.TabIndex = 176
        Me.Label80.Text = "+"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(264, 102)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(14, 13)
        Me.Label81.TabIndex = 174
        Me.Label81.Text = "€"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(57, 102)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(82, 13)
        Me.Label82.TabIndex = 173
        Me.Label82.Text = "Total Riesgo:"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalRiesgo
        '
        Me.lbTotalRiesgo.BackColor = System.Drawing.Color.Lavender
        Me.lbTotalRiesgo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalRiesgo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalRiesgo.Location = New System.Drawing.Point(145, 98)
        Me.lbTotalRiesgo.Name = "lbTotalRiesgo"
        Me.lbTotalRiesgo.Size = New System.Drawing.Size(113, 21)
        Me.lbTotalRiesgo.TabIndex = 172
        Me.lbTotalRiesgo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(264, 70)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(14, 13)
        Me.Label83.TabIndex = 171
        Me.Label83.Text = "€"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(19, 70)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(120, 13)
        Me.Label84.TabIndex = 170
        Me.Label84.Text = "Riesgo en Facturas:"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbRiesgoFacturas
        '
        Me.lbRiesgoFacturas.BackColor = System.Drawing.Color.MistyRose
        Me.lbRiesgoFacturas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRiesgoFacturas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRiesgoFacturas.Location = New System.Drawing.Point(145, 66)
        Me.lbRiesgoFacturas.Name = "lbRiesgoFacturas"
        Me.lbRiesgoFacturas.Size = New System.Drawing.Size(113, 21)
        Me.lbRiesgoFacturas.TabIndex = 169
        Me.lbRiesgoFacturas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(264, 45)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(14, 13)
        Me.Label85.TabIndex = 168
        Me.Label85.Text = "€"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(264, 20)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(14, 13)
        Me.Label86.TabIndex = 167
        Me.Label86.Text = "€"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(10, 45)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(129, 13)
        Me.Label87.TabIndex = 159
        Me.Label87.Text = "Riesgo en Albaranes:"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbRiesgoAlbaranes
        '
        Me.lbRiesgoAlbaranes.BackColor = System.Drawing.Color.Khaki
        Me.lbRiesgoAlbaranes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRiesgoAlbaranes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRiesgoAlbaranes.Location = New System.Drawing.Point(145, 41)
        Me.lbRiesgoAlbaranes.Name = "lbRiesgoAlbaranes"
        Me.lbRiesgoAlbaranes.Size = New System.Drawing.Size(113, 21)
        Me.lbRiesgoAlbaranes.TabIndex = 158
        Me.lbRiesgoAlbaranes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(23, 20)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(116, 13)
        Me.Label88.TabIndex = 157
        Me.Label88.Text = "Riesgo en Pedidos:"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbRiesgoPedidos
        '
        Me.lbRiesgoPedidos.BackColor = System.Drawing.Color.PowderBlue
        Me.lbRiesgoPedidos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRiesgoPedidos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRiesgoPedidos.Location = New System.Drawing.Point(145, 16)
        Me.lbRiesgoPedidos.Name = "lbRiesgoPedidos"
        Me.lbRiesgoPedidos.Size = New System.Drawing.Size(113, 21)
        Me.lbRiesgoPedidos.TabIndex = 153
        Me.lbRiesgoPedidos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(137, 80)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(147, 13)
        Me.Label89.TabIndex = 175
        Me.Label89.Text = "____________________"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(264, 127)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 13)
        Me.Label1.TabIndex = 180
        Me.Label1.Text = "€"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(41, 127)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 13)
        Me.Label2.TabIndex = 179
        Me.Label2.Text = "Riesgo Máximo:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbRiesgoMaximo
        '
        Me.lbRiesgoMaximo.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbRiesgoMaximo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRiesgoMaximo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRiesgoMaximo.Location = New System.Drawing.Point(145, 123)
        Me.lbRiesgoMaximo.Name = "lbRiesgoMaximo"
        Me.lbRiesgoMaximo.Size = New System.Drawing.Size(113, 21)
        Me.lbRiesgoMaximo.TabIndex = 178
        Me.lbRiesgoMaximo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(264, 152)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 13)
        Me.Label3.TabIndex = 183
        Me.Label3.Text = "€"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(36, 152)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 13)
        Me.Label4.TabIndex = 182
        Me.Label4.Text = "Total Disponible:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalDisponible
        '
        Me.lbTotalDisponible.BackColor = System.Drawing.Color.LightGreen
        Me.lbTotalDisponible.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalDisponible.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalDisponible.Location = New System.Drawing.Point(145, 148)
        Me.lbTotalDisponible.Name = "lbTotalDisponible"
        Me.lbTotalDisponible.Size = New System.Drawing.Size(113, 21)
        Me.lbTotalDisponible.TabIndex = 181
        Me.lbTotalDisponible.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(264, 177)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 13)
        Me.Label5.TabIndex = 186
        Me.Label5.Text = "€"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(44, 177)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 13)
        Me.Label6.TabIndex = 185
        Me.Label6.Text = "Total Excedido:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalExcedido
        '
        Me.lbTotalExcedido.BackColor = System.Drawing.Color.Salmon
        Me.lbTotalExcedido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalExcedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalExcedido.Location = New System.Drawing.Point(145, 173)
        Me.lbTotalExcedido.Name = "lbTotalExcedido"
        Me.lbTotalExcedido.Size = New System.Drawing.Size(113, 21)
        Me.lbTotalExcedido.TabIndex = 184
        Me.lbTotalExcedido.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(126, 278)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 15
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'dlgRiesgoCliente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(336, 317)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.GroupBox9)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgRiesgoCliente"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Riesgo del Cliente"
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbTotalDisponible As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbRiesgoMaximo As System.Windows.Forms.Label
    Friend WithEvents lbRiesgoSuperado As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents lbTotalRiesgo As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents lbRiesgoFacturas As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents lbRiesgoAlbaranes As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents lbRiesgoPedidos As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbTotalExcedido As System.Windows.Forms.Label
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
End Class
