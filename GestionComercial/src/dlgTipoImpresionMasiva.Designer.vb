<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgTipoImpresionMasiva
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgTipoImpresionMasiva))
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.pValorado = New System.Windows.Forms.Panel
        Me.rbNoValorado = New System.Windows.Forms.RadioButton
        Me.rbValorado = New System.Windows.Forms.RadioButton
        Me.rbAlbaran = New System.Windows.Forms.RadioButton
        Me.rbHojaEnvio = New System.Windows.Forms.RadioButton
        Me.rbEtiquetas = New System.Windows.Forms.RadioButton
        Me.pValorado.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(131, 69)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 192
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
        Me.btnCancelar.Location = New System.Drawing.Point(222, 69)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 193
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'pValorado
        '
        Me.pValorado.Controls.Add(Me.rbNoValorado)
        Me.pValorado.Controls.Add(Me.rbValorado)
        Me.pValorado.Location = New System.Drawing.Point(12, 35)
        Me.pValorado.Name = "pValorado"
        Me.pValorado.Size = New System.Drawing.Size(272, 28)
        Me.pValorado.TabIndex = 194
        Me.pValorado.Visible = False
        '
        'rbNoValorado
        '
        Me.rbNoValorado.AutoSize = True
        Me.rbNoValorado.Location = New System.Drawing.Point(141, 8)
        Me.rbNoValorado.Name = "rbNoValorado"
        Me.rbNoValorado.Size = New System.Drawing.Size(126, 17)
        Me.rbNoValorado.TabIndex = 195
        Me.rbNoValorado.Text = "Imp. No Valorado"
        Me.rbNoValorado.UseVisualStyleBackColor = True
        '
        'rbValorado
        '
        Me.rbValorado.AutoSize = True
        Me.rbValorado.Checked = True
        Me.rbValorado.Location = New System.Drawing.Point(4, 8)
        Me.rbValorado.Name = "rbValorado"
        Me.rbValorado.Size = New System.Drawing.Size(107, 17)
        Me.rbValorado.TabIndex = 194
        Me.rbValorado.TabStop = True
        Me.rbValorado.Text = "Imp. Valorado"
        Me.rbValorado.UseVisualStyleBackColor = True
        '
        'rbAlbaran
        '
        Me.rbAlbaran.AutoSize = True
        Me.rbAlbaran.Checked = True
        Me.rbAlbaran.Location = New System.Drawing.Point(16, 12)
        Me.rbAlbaran.Name = "rbAlbaran"
        Me.rbAlbaran.Size = New System.Drawing.Size(82, 17)
        Me.rbAlbaran.TabIndex = 196
        Me.rbAlbaran.TabStop = True
        Me.rbAlbaran.Text = "Albaranes"
        Me.rbAlbaran.UseVisualStyleBackColor = True
        '
        'rbHojaEnvio
        '
        Me.rbHojaEnvio.AutoSize = True
        Me.rbHojaEnvio.Location = New System.Drawing.Point(153, 12)
        Me.rbHojaEnvio.Name = "rbHojaEnvio"
        Me.rbHojaEnvio.Size = New System.Drawing.Size(116, 17)
        Me.rbHojaEnvio.TabIndex = 197
        Me.rbHojaEnvio.Text = "Hojas de Envios"
        Me.rbHojaEnvio.UseVisualStyleBackColor = True
        '
        'rbEtiquetas
        '
        Me.rbEtiquetas.AutoSize = True
        Me.rbEtiquetas.Location = New System.Drawing.Point(303, 12)
        Me.rbEtiquetas.Name = "rbEtiquetas"
        Me.rbEtiquetas.Size = New System.Drawing.Size(118, 17)
        Me.rbEtiquetas.TabIndex = 198
        Me.rbEtiquetas.Text = "Etiquetas Envios"
        Me.rbEtiquetas.UseVisualStyleBackColor = True
        '
        'dlgTipoImpresionMasiva
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(439, 105)
        Me.ControlBox = False
        Me.Controls.Add(Me.rbEtiquetas)
        Me.Controls.Add(Me.rbHojaEnvio)
        Me.Controls.Add(Me.rbAlbaran)
        Me.Controls.Add(Me.pValorado)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "dlgTipoImpresionMasiva"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tipo de Impresion"
        Me.pValorado.ResumeLayout(False)
        Me.pValorado.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents pValorado As System.Windows.Forms.Panel
    Friend WithEvents rbNoValorado As System.Windows.Forms.RadioButton
    Friend WithEvents rbValorado As System.Windows.Forms.RadioButton
    Friend WithEvents rbAlbaran As System.Windows.Forms.RadioButton
    Friend WithEvents rbHojaEnvio As System.Windows.Forms.RadioButton
    Friend WithEvents rbEtiquetas As System.Windows.Forms.RadioButton
End Class
