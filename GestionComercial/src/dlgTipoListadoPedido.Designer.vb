<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgTipoListadoPedido
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgTipoListadoPedido))
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.rbListadoLineas = New System.Windows.Forms.RadioButton
        Me.rbListadoCuadrante = New System.Windows.Forms.RadioButton
        Me.gbListadoCuadrante = New System.Windows.Forms.GroupBox
        Me.ckValorado = New System.Windows.Forms.CheckBox
        Me.ckResumen = New System.Windows.Forms.CheckBox
        Me.rbCantidadesRestantes = New System.Windows.Forms.RadioButton
        Me.rbCantidadesPedidas = New System.Windows.Forms.RadioButton
        Me.CachedlistadoEntradasSalidas1 = New GestionComercial.CachedlistadoEntradasSalidas
        Me.Label96 = New System.Windows.Forms.Label
        Me.cbDiseño = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbValorado = New System.Windows.Forms.RadioButton
        Me.rbNoValorado = New System.Windows.Forms.RadioButton
        Me.gbListadoCuadrante.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(151, 212)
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
        Me.btnCancelar.Location = New System.Drawing.Point(242, 212)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 183
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'rbListadoLineas
        '
        Me.rbListadoLineas.AutoSize = True
        Me.rbListadoLineas.Checked = True
        Me.rbListadoLineas.Location = New System.Drawing.Point(21, 48)
        Me.rbListadoLineas.Name = "rbListadoLineas"
        Me.rbListadoLineas.Size = New System.Drawing.Size(105, 17)
        Me.rbListadoLineas.TabIndex = 184
        Me.rbListadoLineas.TabStop = True
        Me.rbListadoLineas.Text = "Listado Lineas"
        Me.rbListadoLineas.UseVisualStyleBackColor = True
        '
        'rbListadoCuadrante
        '
        Me.rbListadoCuadrante.AutoSize = True
        Me.rbListadoCuadrante.Location = New System.Drawing.Point(21, 104)
        Me.rbListadoCuadrante.Name = "rbListadoCuadrante"
        Me.rbListadoCuadrante.Size = New System.Drawing.Size(129, 17)
        Me.rbListadoCuadrante.TabIndex = 185
        Me.rbListadoCuadrante.Text = "Listado Cuadrante"
        Me.rbListadoCuadrante.UseVisualStyleBackColor = True
        '
        'gbListadoCuadrante
        '
        Me.gbListadoCuadrante.Controls.Add(Me.ckValorado)
        Me.gbListadoCuadrante.Controls.Add(Me.ckResumen)
        Me.gbListadoCuadrante.Enabled = False
        Me.gbListadoCuadrante.Location = New System.Drawing.Point(12, 109)
        Me.gbListadoCuadrante.Name = "gbListadoCuadrante"
        Me.gbListadoCuadrante.Size = New System.Drawing.Size(472, 47)
        Me.gbListadoCuadrante.TabIndex = 186
        Me.gbListadoCuadrante.TabStop = False
        '
        'ckValorado
        '
        Me.ckValorado.AutoSize = True
        Me.ckValorado.Location = New System.Drawing.Point(230, 20)
        Me.ckValorado.Name = "ckValorado"
        Me.ckValorado.Size = New System.Drawing.Size(152, 17)
        Me.ckValorado.TabIndex = 3
        Me.ckValorado.Text = "Impresión Sin Valorar"
        Me.ckValorado.UseVisualStyleBackColor = True
        Me.ckValorado.Visible = False
        '
        'ckResumen
        '
        Me.ckResumen.AutoSize = True
        Me.ckResumen.Location = New System.Drawing.Point(34, 20)
        Me.ckResumen.Name = "ckResumen"
        Me.ckResumen.Size = New System.Drawing.Size(144, 17)
        Me.ckResumen.TabIndex = 2
        Me.ckResumen.Text = "Impresión Resumida"
        Me.ckResumen.UseVisualStyleBackColor = True
        '
        'rbCantidadesRestantes
        '
        Me.rbCantidadesRestantes.AutoSize = True
        Me.rbCantidadesRestantes.Location = New System.Drawing.Point(230, 20)
        Me.rbCantidadesRestantes.Name = "rbCantidadesRestantes"
        Me.rbCantidadesRestantes.Size = New System.Drawing.Size(212, 17)
        Me.rbCantidadesRestantes.TabIndex = 1
        Me.rbCantidadesRestantes.Text = "Cantidades Pendientes de Servir"
        Me.rbCantidadesRestantes.UseVisualStyleBackColor = True
        '
        'rbCantidadesPedidas
        '
        Me.rbCantidadesPedidas.AutoSize = True
        Me.rbCantidadesPedidas.Checked = True
        Me.rbCantidadesPedidas.Location = New System.Drawing.Point(9, 20)
        Me.rbCantidadesPedidas.Name = "rbCantidadesPedidas"
        Me.rbCantidadesPedidas.Size = New System.Drawing.Size(137, 17)
        Me.rbCantidadesPedidas.TabIndex = 0
        Me.rbCantidadesPedidas.TabStop = True
        Me.rbCantidadesPedidas.Text = "Cantidades Pedidas"
        Me.rbCantidadesPedidas.UseVisualStyleBackColor = True
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(9, 8)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(130, 13)
        Me.Label96.TabIndex = 282
        Me.Label96.Text = "Diseño Impresiones :"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbDiseño
        '
        Me.cbDiseño.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDiseño.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDiseño.Location = New System.Drawing.Point(12, 24)
        Me.cbDiseño.Name = "cbDiseño"
        Me.cbDiseño.Size = New System.Drawing.Size(472, 21)
        Me.cbDiseño.TabIndex = 281
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbCantidadesPedidas)
        Me.GroupBox1.Controls.Add(Me.rbCantidadesRestantes)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 162)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(472, 46)
        Me.GroupBox1.TabIndex = 283
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Cantidad a Imprimir"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbValorado)
        Me.GroupBox2.Controls.Add(Me.rbNoValorado)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 51)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(472, 47)
        Me.GroupBox2.TabIndex = 289
        Me.GroupBox2.TabStop = False
        '
        'rbValorado
        '
        Me.rbValorado.AutoSize = True
        Me.rbValorado.Checked = True
        Me.rbValorado.Location = New System.Drawing.Point(9, 20)
        Me.rbValorado.Name = "rbValorado"
        Me.rbValorado.Size = New System.Drawing.Size(107, 17)
        Me.rbValorado.TabIndex = 287
        Me.rbValorado.TabStop = True
        Me.rbValorado.Text = "Imp. Valorado"
        Me.rbValorado.UseVisualStyleBackColor = True
        '
        'rbNoValorado
        '
        Me.rbNoValorado.AutoSize = True
        Me.rbNoValorado.Location = New System.Drawing.Point(230, 20)
        Me.rbNoValorado.Name = "rbNoValorado"
        Me.rbNoValorado.Size = New System.Drawing.Size(126, 17)
        Me.rbNoValorado.TabIndex = 286
        Me.rbNoValorado.Text = "Imp. No Valorado"
        Me.rbNoValorado.UseVisualStyleBackColor = True
        '
        'dlgTipoListadoPedido
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(496, 248)
        Me.ControlBox = False
        Me.Controls.Add(Me.rbListadoCuadrante)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label96)
        Me.Controls.Add(Me.rbListadoLineas)
        Me.Controls.Add(Me.cbDiseño)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.gbListadoCuadrante)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgTipoListadoPedido"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tipo Listado Pedido"
        Me.gbListadoCuadrante.ResumeLayout(False)
        Me.gbListadoCuadrante.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents rbListadoLineas As System.Windows.Forms.RadioButton
    Friend WithEvents rbListadoCuadrante As System.Windows.Forms.RadioButton
    Friend WithEvents gbListadoCuadrante As System.Windows.Forms.GroupBox
    Friend WithEvents rbCantidadesRestantes As System.Windows.Forms.RadioButton
    Friend WithEvents rbCantidadesPedidas As System.Windows.Forms.RadioButton
    Friend WithEvents CachedlistadoEntradasSalidas1 As GestionComercial.CachedlistadoEntradasSalidas
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents cbDiseño As System.Windows.Forms.ComboBox
    Friend WithEvents ckResumen As System.Windows.Forms.CheckBox
    Friend WithEvents ckValorado As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbValorado As System.Windows.Forms.RadioButton
    Friend WithEvents rbNoValorado As System.Windows.Forms.RadioButton
End Class
