<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgTipoCalculoCantidadesPedidos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgTipoCalculoCantidadesPedidos))
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.rbCantidadNecesaria = New System.Windows.Forms.RadioButton()
        Me.rbCantidadPendienteServir = New System.Windows.Forms.RadioButton()
        Me.CachedlistadoEntradasSalidas1 = New GestionComercial.CachedlistadoEntradasSalidas()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(199, 174)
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
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(290, 174)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 183
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'rbCantidadNecesaria
        '
        Me.rbCantidadNecesaria.AutoSize = True
        Me.rbCantidadNecesaria.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rbCantidadNecesaria.Location = New System.Drawing.Point(11, 76)
        Me.rbCantidadNecesaria.Name = "rbCantidadNecesaria"
        Me.rbCantidadNecesaria.Size = New System.Drawing.Size(533, 56)
        Me.rbCantidadNecesaria.TabIndex = 184
        Me.rbCantidadNecesaria.Text = resources.GetString("rbCantidadNecesaria.Text")
        Me.rbCantidadNecesaria.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rbCantidadNecesaria.UseVisualStyleBackColor = True
        '
        'rbCantidadPendienteServir
        '
        Me.rbCantidadPendienteServir.AutoSize = True
        Me.rbCantidadPendienteServir.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rbCantidadPendienteServir.Checked = True
        Me.rbCantidadPendienteServir.Location = New System.Drawing.Point(11, 20)
        Me.rbCantidadPendienteServir.Name = "rbCantidadPendienteServir"
        Me.rbCantidadPendienteServir.Size = New System.Drawing.Size(521, 30)
        Me.rbCantidadPendienteServir.TabIndex = 185
        Me.rbCantidadPendienteServir.TabStop = True
        Me.rbCantidadPendienteServir.Text = "Cantidad Pendiente de Servir (Solo se tiene en cuenta la cantidad pendiente de se" & _
            "rvir " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de los pedidos seleccionados)"
        Me.rbCantidadPendienteServir.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbCantidadPendienteServir)
        Me.GroupBox1.Controls.Add(Me.rbCantidadNecesaria)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(549, 156)
        Me.GroupBox1.TabIndex = 189
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Calculo de Cantidades Necesarias de los Artículos"
        '
        'dlgTipoCalculoCantidadesPedidos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(575, 214)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgTipoCalculoCantidadesPedidos"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Generar Pedidos de Compra y Ordenes de Producción"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents rbCantidadNecesaria As System.Windows.Forms.RadioButton
    Friend WithEvents rbCantidadPendienteServir As System.Windows.Forms.RadioButton
    Friend WithEvents CachedlistadoEntradasSalidas1 As GestionComercial.CachedlistadoEntradasSalidas
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
