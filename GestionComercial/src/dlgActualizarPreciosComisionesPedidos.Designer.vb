<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgActualizarPreciosComisionesPedidos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgActualizarPreciosComisionesPedidos))
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.rbCambiarTarifaPedido = New System.Windows.Forms.RadioButton
        Me.rbActualizarPreciosyComisiones = New System.Windows.Forms.RadioButton
        Me.CachedlistadoEntradasSalidas1 = New GestionComercial.CachedlistadoEntradasSalidas
        Me.cbTarifas = New System.Windows.Forms.ComboBox
        Me.chActualizarPrecios = New System.Windows.Forms.CheckBox
        Me.chActualizarComisiones = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pbProgreso = New System.Windows.Forms.ProgressBar
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(210, 168)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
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
        Me.btnCancelar.Location = New System.Drawing.Point(301, 168)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 183
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'rbCambiarTarifaPedido
        '
        Me.rbCambiarTarifaPedido.AutoSize = True
        Me.rbCambiarTarifaPedido.Checked = True
        Me.rbCambiarTarifaPedido.Location = New System.Drawing.Point(11, 20)
        Me.rbCambiarTarifaPedido.Name = "rbCambiarTarifaPedido"
        Me.rbCambiarTarifaPedido.Size = New System.Drawing.Size(167, 17)
        Me.rbCambiarTarifaPedido.TabIndex = 184
        Me.rbCambiarTarifaPedido.TabStop = True
        Me.rbCambiarTarifaPedido.Text = "Cambiar pedidos a tarifa"
        Me.rbCambiarTarifaPedido.UseVisualStyleBackColor = True
        '
        'rbActualizarPreciosyComisiones
        '
        Me.rbActualizarPreciosyComisiones.AutoSize = True
        Me.rbActualizarPreciosyComisiones.Location = New System.Drawing.Point(11, 74)
        Me.rbActualizarPreciosyComisiones.Name = "rbActualizarPreciosyComisiones"
        Me.rbActualizarPreciosyComisiones.Size = New System.Drawing.Size(270, 17)
        Me.rbActualizarPreciosyComisiones.TabIndex = 185
        Me.rbActualizarPreciosyComisiones.Text = "Actualizar precios y comisiones en pedidos"
        Me.rbActualizarPreciosyComisiones.UseVisualStyleBackColor = True
        '
        'cbTarifas
        '
        Me.cbTarifas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTarifas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTarifas.Items.AddRange(New Object() {"Suma Descuentos", "Desc. En Cascada"})
        Me.cbTarifas.Location = New System.Drawing.Point(35, 47)
        Me.cbTarifas.Name = "cbTarifas"
        Me.cbTarifas.Size = New System.Drawing.Size(422, 21)
        Me.cbTarifas.TabIndex = 187
        '
        'chActualizarPrecios
        '
        Me.chActualizarPrecios.AutoSize = True
        Me.chActualizarPrecios.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chActualizarPrecios.Location = New System.Drawing.Point(35, 97)
        Me.chActualizarPrecios.Name = "chActualizarPrecios"
        Me.chActualizarPrecios.Size = New System.Drawing.Size(422, 17)
        Me.chActualizarPrecios.TabIndex = 5
        Me.chActualizarPrecios.Text = "Actualizar precios de los pedidos con los precios de la tarifa asociada"
        '
        'chActualizarComisiones
        '
        Me.chActualizarComisiones.AutoSize = True
        Me.chActualizarComisiones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chActualizarComisiones.Location = New System.Drawing.Point(35, 120)
        Me.chActualizarComisiones.Name = "chActualizarComisiones"
        Me.chActualizarComisiones.Size = New System.Drawing.Size(508, 17)
        Me.chActualizarComisiones.TabIndex = 188
        Me.chActualizarComisiones.Text = "Actualizar comisiones de los representantes con las comisiones de la tarifa asoci" & _
            "ada"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chActualizarComisiones)
        Me.GroupBox1.Controls.Add(Me.chActualizarPrecios)
        Me.GroupBox1.Controls.Add(Me.cbTarifas)
        Me.GroupBox1.Controls.Add(Me.rbActualizarPreciosyComisiones)
        Me.GroupBox1.Controls.Add(Me.rbCambiarTarifaPedido)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(597, 150)
        Me.GroupBox1.TabIndex = 189
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Actualización de Precios y Comisiones en Pedidos"
        '
        'pbProgreso
        '
        Me.pbProgreso.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbProgreso.Location = New System.Drawing.Point(12, 168)
        Me.pbProgreso.Name = "pbProgreso"
        Me.pbProgreso.Size = New System.Drawing.Size(597, 34)
        Me.pbProgreso.TabIndex = 189
        Me.pbProgreso.Visible = False
        '
        'dlgActualizarPreciosComisionesPedidos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(621, 209)
        Me.ControlBox = False
        Me.Controls.Add(Me.pbProgreso)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgActualizarPreciosComisionesPedidos"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Actualización de Precios y Comisiones en Pedidos"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents rbCambiarTarifaPedido As System.Windows.Forms.RadioButton
    Friend WithEvents rbActualizarPreciosyComisiones As System.Windows.Forms.RadioButton
    Friend WithEvents CachedlistadoEntradasSalidas1 As GestionComercial.CachedlistadoEntradasSalidas
    Friend WithEvents cbTarifas As System.Windows.Forms.ComboBox
    Friend WithEvents chActualizarPrecios As System.Windows.Forms.CheckBox
    Friend WithEvents chActualizarComisiones As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents pbProgreso As System.Windows.Forms.ProgressBar
End Class
