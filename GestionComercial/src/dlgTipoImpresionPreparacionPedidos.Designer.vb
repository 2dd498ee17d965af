<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgTipoImpresionPreparacionPedidos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgTipoImpresionPreparacionPedidos))
        Me.rbCantidadPorPedido = New System.Windows.Forms.RadioButton()
        Me.rbCantidadUbicaciones = New System.Windows.Forms.RadioButton()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.rbCantidadUbicacionesPorPedido = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'rbCantidadPorPedido
        '
        Me.rbCantidadPorPedido.AutoSize = True
        Me.rbCantidadPorPedido.Location = New System.Drawing.Point(12, 90)
        Me.rbCantidadPorPedido.Name = "rbCantidadPorPedido"
        Me.rbCantidadPorPedido.Size = New System.Drawing.Size(280, 17)
        Me.rbCantidadPorPedido.TabIndex = 193
        Me.rbCantidadPorPedido.Text = "Cantidad a Preparar y Preparada Por Pedido"
        Me.rbCantidadPorPedido.UseVisualStyleBackColor = True
        '
        'rbCantidadUbicaciones
        '
        Me.rbCantidadUbicaciones.AutoSize = True
        Me.rbCantidadUbicaciones.Location = New System.Drawing.Point(12, 51)
        Me.rbCantidadUbicaciones.Name = "rbCantidadUbicaciones"
        Me.rbCantidadUbicaciones.Size = New System.Drawing.Size(296, 17)
        Me.rbCantidadUbicaciones.TabIndex = 192
        Me.rbCantidadUbicaciones.Text = "Cantidad a Preparar y Preparada Por Ubicación"
        Me.rbCantidadUbicaciones.UseVisualStyleBackColor = True
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.Location = New System.Drawing.Point(121, 137)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(91, 27)
        Me.btnAceptar.TabIndex = 190
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.Location = New System.Drawing.Point(218, 137)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(91, 27)
        Me.btnCancelar.TabIndex = 191
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'rbCantidadUbicacionesPorPedido
        '
        Me.rbCantidadUbicacionesPorPedido.AutoSize = True
        Me.rbCantidadUbicacionesPorPedido.Checked = True
        Me.rbCantidadUbicacionesPorPedido.Location = New System.Drawing.Point(12, 12)
        Me.rbCantidadUbicacionesPorPedido.Name = "rbCantidadUbicacionesPorPedido"
        Me.rbCantidadUbicacionesPorPedido.Size = New System.Drawing.Size(420, 17)
        Me.rbCantidadUbicacionesPorPedido.TabIndex = 194
        Me.rbCantidadUbicacionesPorPedido.TabStop = True
        Me.rbCantidadUbicacionesPorPedido.Text = "Cantidad a Preparar y Preparada Por Ubicación Agrupada Por Pedido"
        Me.rbCantidadUbicacionesPorPedido.UseVisualStyleBackColor = True
        '
        'dlgTipoImpresionPreparacionPedidos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(431, 176)
        Me.ControlBox = False
        Me.Controls.Add(Me.rbCantidadUbicacionesPorPedido)
        Me.Controls.Add(Me.rbCantidadPorPedido)
        Me.Controls.Add(Me.rbCantidadUbicaciones)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "dlgTipoImpresionPreparacionPedidos"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tipo de Impresion"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbCantidadPorPedido As System.Windows.Forms.RadioButton
    Friend WithEvents rbCantidadUbicaciones As System.Windows.Forms.RadioButton
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents rbCantidadUbicacionesPorPedido As System.Windows.Forms.RadioButton
End Class
