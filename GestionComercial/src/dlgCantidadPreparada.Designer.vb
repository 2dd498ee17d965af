<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgCantidadPreparada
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
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.mainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lbColor = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbValidado = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbTalla = New System.Windows.Forms.Label
        Me.lbNPedido = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lbNPreparacion = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbCliente = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbNMedida = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbArticulo = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lbUbicacion = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbCantidadPreparar = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtCantidad = New System.Windows.Forms.TextBox
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.tmrBorrado = New System.Windows.Forms.Timer(Me.components)
        Me.btnSiguiente = New System.Windows.Forms.Button
        Me.btnLotes = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel1.Controls.Add(Me.lbColor)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lbValidado)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.lbTalla)
        Me.Panel1.Controls.Add(Me.lbNPedido)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.lbNPreparacion)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.lbCliente)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.lbNMedida)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.lbArticulo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(232, 129)
        Me.Panel1.TabIndex = 18
        '
        'lbColor
        '
        Me.lbColor.BackColor = System.Drawing.SystemColors.Info
        Me.lbColor.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lbColor.Location = New System.Drawing.Point(147, 81)
        Me.lbColor.Name = "lbColor"
        Me.lbColor.Size = New System.Drawing.Size(83, 22)
        Me.lbColor.TabIndex = 0
        Me.lbColor.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(119, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Col.:"
        '
        'lbValidado
        '
        Me.lbValidado.BackColor = System.Drawing.Color.LightGreen
        Me.lbValidado.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbValidado.Location = New System.Drawing.Point(147, 106)
        Me.lbValidado.Name = "lbValidado"
        Me.lbValidado.Size = New System.Drawing.Size(83, 20)
        Me.lbValidado.TabIndex = 2
        Me.lbValidado.Text = "Confirm."
        Me.lbValidado.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 82)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 18)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Talla:"
        '
        'lbTalla
        '
        Me.lbTalla.BackColor = System.Drawing.SystemColors.Info
        Me.lbTalla.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lbTalla.Location = New System.Drawing.Point(59, 81)
        Me.lbTalla.Name = "lbTalla"
        Me.lbTalla.Size = New System.Drawing.Size(58, 22)
        Me.lbTalla.TabIndex = 4
        Me.lbTalla.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbNPedido
        '
        Me.lbNPedido.BackColor = System.Drawing.SystemColors.Info
        Me.lbNPedido.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lbNPedido.Location = New System.Drawing.Point(168, 4)
        Me.lbNPedido.Name = "lbNPedido"
        Me.lbNPedido.Size = New System.Drawing.Size(62, 20)
        Me.lbNPedido.TabIndex = 5
        Me.lbNPedido.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(119, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 18)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Nº Ped.:"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(2, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 14)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Nº Prep.:"
        '
        'lbNPreparacion
        '
        Me.lbNPreparacion.BackColor = System.Drawing.SystemColors.Info
        Me.lbNPreparacion.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lbNPreparacion.Location = New System.Drawing.Point(59, 4)
        Me.lbNPreparacion.Name = "lbNPreparacion"
        Me.lbNPreparacion.Size = New System.Drawing.Size(55, 20)
        Me.lbNPreparacion.TabIndex = 8
        Me.lbNPreparacion.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(4, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 14)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Cliente:"
        '
        'lbCliente
        '
        Me.lbCliente.BackColor = System.Drawing.SystemColors.Info
        Me.lbCliente.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lbCliente.Location = New System.Drawing.Point(59, 27)
        Me.lbCliente.Name = "lbCliente"
        Me.lbCliente.Size = New System.Drawing.Size(171, 20)
        Me.lbCliente.TabIndex = 10
        Me.lbCliente.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 107)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 14)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Medida:"
        '
        'lbNMedida
        '
        Me.lbNMedida.BackColor = System.Drawing.SystemColors.Info
        Me.lbNMedida.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lbNMedida.Location = New System.Drawing.Point(59, 106)
        Me.lbNMedida.Name = "lbNMedida"
        Me.lbNMedida.Size = New System.Drawing.Size(58, 20)
        Me.lbNMedida.TabIndex = 12
        Me.lbNMedida.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(2, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 14)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Artículo:"
        '
        'lbArticulo
        '
        Me.lbArticulo.BackColor = System.Drawing.SystemColors.Info
        Me.lbArticulo.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lbArticulo.Location = New System.Drawing.Point(59, 50)
        Me.lbArticulo.Name = "lbArticulo"
        Me.lbArticulo.Size = New System.Drawing.Size(171, 28)
        Me.lbArticulo.TabIndex = 14
        Me.lbArticulo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Thistle
        Me.Panel2.Controls.Add(Me.lbUbicacion)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 129)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(232, 34)
        Me.Panel2.TabIndex = 17
        '
        'lbUbicacion
        '
        Me.lbUbicacion.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.lbUbicacion.Location = New System.Drawing.Point(94, 3)
        Me.lbUbicacion.Name = "lbUbicacion"
        Me.lbUbicacion.ReadOnly = True
        Me.lbUbicacion.Size = New System.Drawing.Size(136, 26)
        Me.lbUbicacion.TabIndex = 14
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(2, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 18)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Ubicación:"
        '
        'lbCantidadPreparar
        '
        Me.lbCantidadPreparar.BackColor = System.Drawing.SystemColors.Info
        Me.lbCantidadPreparar.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbCantidadPreparar.Location = New System.Drawing.Point(3, 185)
        Me.lbCantidadPreparar.Name = "lbCantidadPreparar"
        Me.lbCantidadPreparar.Size = New System.Drawing.Size(82, 25)
        Me.lbCantidadPreparar.TabIndex = 14
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(2, 166)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(92, 16)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Cant. Preparar:"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(91, 166)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 15)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Cant. Preparada:"
        '
        'txtCantidad
        '
        Me.txtCantidad.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtCantidad.Location = New System.Drawing.Point(91, 184)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Size = New System.Drawing.Size(91, 26)
        Me.txtCantidad.TabIndex = 6
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Location = New System.Drawing.Point(91, 213)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(69, 26)
        Me.btnAceptar.TabIndex = 8
        Me.btnAceptar.Text = "Acept. [E]"
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(166, 213)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(64, 26)
        Me.btnCancelar.TabIndex = 10
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'tmrBorrado
        '
        Me.tmrBorrado.Interval = 1500
        '
        'btnSiguiente
        '
        Me.btnSiguiente.BackColor = System.Drawing.Color.White
        Me.btnSiguiente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSiguiente.Location = New System.Drawing.Point(5, 213)
        Me.btnSiguiente.Name = "btnSiguiente"
        Me.btnSiguiente.Size = New System.Drawing.Size(80, 26)
        Me.btnSiguiente.TabIndex = 13
        Me.btnSiguiente.Text = "Siguien. [S]"
        Me.btnSiguiente.UseVisualStyleBackColor = False
        '
        'btnLotes
        '
        Me.btnLotes.BackColor = System.Drawing.Color.White
        Me.btnLotes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLotes.Location = New System.Drawing.Point(188, 171)
        Me.btnLotes.Name = "btnLotes"
        Me.btnLotes.Size = New System.Drawing.Size(42, 39)
        Me.btnLotes.TabIndex = 19
        Me.btnLotes.Text = "Lotes"
        Me.btnLotes.UseVisualStyleBackColor = False
        Me.btnLotes.Visible = False
        '
        'dlgCantidadPreparada
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(232, 266)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnLotes)
        Me.Controls.Add(Me.btnSiguiente)
        Me.Controls.Add(Me.lbCantidadPreparar)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCantidad)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.Name = "dlgCantidadPreparada"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Cantidad Preparada"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbNPedido As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbNPreparacion As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbCliente As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbNMedida As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbArticulo As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbColor As System.Windows.Forms.Label
    Friend WithEvents lbTalla As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbCantidadPreparar As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCantidad As System.Windows.Forms.TextBox
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents lbValidado As System.Windows.Forms.Label
    Friend WithEvents tmrBorrado As System.Windows.Forms.Timer
    Friend WithEvents btnSiguiente As System.Windows.Forms.Button
    Friend WithEvents lbUbicacion As System.Windows.Forms.TextBox
    Friend WithEvents btnLotes As System.Windows.Forms.Button

End Class
