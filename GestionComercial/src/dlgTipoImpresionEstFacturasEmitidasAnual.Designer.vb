<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgTipoImpresionEstFacturasEmitidasAnual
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgTipoImpresionEstFacturasEmitidasAnual))
        Me.rbTabla = New System.Windows.Forms.RadioButton
        Me.rbGraficaBaseImponible = New System.Windows.Forms.RadioButton
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.rbGraficaCobradoPendiente = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'rbTabla
        '
        Me.rbTabla.AutoSize = True
        Me.rbTabla.Checked = True
        Me.rbTabla.Location = New System.Drawing.Point(14, 11)
        Me.rbTabla.Name = "rbTabla"
        Me.rbTabla.Size = New System.Drawing.Size(82, 17)
        Me.rbTabla.TabIndex = 0
        Me.rbTabla.TabStop = True
        Me.rbTabla.Text = "Tabla Anual"
        Me.rbTabla.UseVisualStyleBackColor = True
        '
        'rbGraficaBaseImponible
        '
        Me.rbGraficaBaseImponible.AutoSize = True
        Me.rbGraficaBaseImponible.Location = New System.Drawing.Point(14, 34)
        Me.rbGraficaBaseImponible.Name = "rbGraficaBaseImponible"
        Me.rbGraficaBaseImponible.Size = New System.Drawing.Size(164, 17)
        Me.rbGraficaBaseImponible.TabIndex = 1
        Me.rbGraficaBaseImponible.Text = "Gráfica Anual Base Imponible"
        Me.rbGraficaBaseImponible.UseVisualStyleBackColor = True
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(14, 88)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 184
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
        Me.btnCancelar.Location = New System.Drawing.Point(105, 88)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 185
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'rbGraficaCobradoPendiente
        '
        Me.rbGraficaCobradoPendiente.AutoSize = True
        Me.rbGraficaCobradoPendiente.Location = New System.Drawing.Point(14, 57)
        Me.rbGraficaCobradoPendiente.Name = "rbGraficaCobradoPendiente"
        Me.rbGraficaCobradoPendiente.Size = New System.Drawing.Size(183, 17)
        Me.rbGraficaCobradoPendiente.TabIndex = 186
        Me.rbGraficaCobradoPendiente.Text = "Gráfica Anual Cobrado Pendiente"
        Me.rbGraficaCobradoPendiente.UseVisualStyleBackColor = True
        '
        'dlgTipoImpresionEstFacturasEmitidasAnual
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(206, 127)
        Me.ControlBox = False
        Me.Controls.Add(Me.rbGraficaCobradoPendiente)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.rbGraficaBaseImponible)
        Me.Controls.Add(Me.rbTabla)
        Me.Name = "dlgTipoImpresionEstFacturasEmitidasAnual"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tipo de Impresión"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbTabla As System.Windows.Forms.RadioButton
    Friend WithEvents rbGraficaBaseImponible As System.Windows.Forms.RadioButton
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents rbGraficaCobradoPendiente As System.Windows.Forms.RadioButton
End Class
