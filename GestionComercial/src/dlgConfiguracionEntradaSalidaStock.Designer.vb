<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgConfiguracionEntradaSalidaStock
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgConfiguracionEntradaSalidaStock))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.rbMenorStockEntrada = New System.Windows.Forms.RadioButton
        Me.rbMayorStockEntrada = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbCantidadStockEntrada = New System.Windows.Forms.RadioButton
        Me.rbAlturaUbicacionEntrada = New System.Windows.Forms.RadioButton
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.rbMenorStockSalida = New System.Windows.Forms.RadioButton
        Me.rbMayorStockSalida = New System.Windows.Forms.RadioButton
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.rbCantidadStockSalida = New System.Windows.Forms.RadioButton
        Me.rbAlturaUbicacionSalida = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(506, 175)
        Me.GroupBox1.TabIndex = 113
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Prioridad en Entrada de Stock"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbMenorStockEntrada)
        Me.GroupBox3.Controls.Add(Me.rbMayorStockEntrada)
        Me.GroupBox3.Location = New System.Drawing.Point(48, 96)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(450, 70)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Segundo Criterio de Prioridad"
        '
        'rbMenorStockEntrada
        '
        Me.rbMenorStockEntrada.AutoSize = True
        Me.rbMenorStockEntrada.Checked = True
        Me.rbMenorStockEntrada.Location = New System.Drawing.Point(10, 20)
        Me.rbMenorStockEntrada.Name = "rbMenorStockEntrada"
        Me.rbMenorStockEntrada.Size = New System.Drawing.Size(145, 17)
        Me.rbMenorStockEntrada.TabIndex = 0
        Me.rbMenorStockEntrada.TabStop = True
        Me.rbMenorStockEntrada.Text = "Menor Stock Primero"
        Me.rbMenorStockEntrada.UseVisualStyleBackColor = True
        '
        'rbMayorStockEntrada
        '
        Me.rbMayorStockEntrada.AutoSize = True
        Me.rbMayorStockEntrada.Location = New System.Drawing.Point(10, 43)
        Me.rbMayorStockEntrada.Name = "rbMayorStockEntrada"
        Me.rbMayorStockEntrada.Size = New System.Drawing.Size(145, 17)
        Me.rbMayorStockEntrada.TabIndex = 1
        Me.rbMayorStockEntrada.Text = "Mayor Stock Primero"
        Me.rbMayorStockEntrada.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbCantidadStockEntrada)
        Me.GroupBox2.Controls.Add(Me.rbAlturaUbicacionEntrada)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 20)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(492, 70)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Primer Criterio de Prioridad"
        '
        'rbCantidadStockEntrada
        '
        Me.rbCantidadStockEntrada.AutoSize = True
        Me.rbCantidadStockEntrada.Checked = True
        Me.rbCantidadStockEntrada.Location = New System.Drawing.Point(10, 20)
        Me.rbCantidadStockEntrada.Name = "rbCantidadStockEntrada"
        Me.rbCantidadStockEntrada.Size = New System.Drawing.Size(208, 17)
        Me.rbCantidadStockEntrada.TabIndex = 0
        Me.rbCantidadStockEntrada.TabStop = True
        Me.rbCantidadStockEntrada.Text = "Prioridad por Cantidad de Stock"
        Me.rbCantidadStockEntrada.UseVisualStyleBackColor = True
        '
        'rbAlturaUbicacionEntrada
        '
        Me.rbAlturaUbicacionEntrada.AutoSize = True
        Me.rbAlturaUbicacionEntrada.Location = New System.Drawing.Point(10, 43)
        Me.rbAlturaUbicacionEntrada.Name = "rbAlturaUbicacionEntrada"
        Me.rbAlturaUbicacionEntrada.Size = New System.Drawing.Size(475, 17)
        Me.rbAlturaUbicacionEntrada.TabIndex = 1
        Me.rbAlturaUbicacionEntrada.Text = "Prioridad por Almacén/Altura de Ubicación (Configurar en Pantalla Almacenes)"
        Me.rbAlturaUbicacionEntrada.UseVisualStyleBackColor = True
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(174, 376)
        Me.btnAceptar.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 33)
        Me.btnAceptar.TabIndex = 112
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(269, 376)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 33)
        Me.btnCancelar.TabIndex = 111
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.GroupBox5)
        Me.GroupBox4.Controls.Add(Me.GroupBox6)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 193)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(506, 175)
        Me.GroupBox4.TabIndex = 114
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Prioridad en Salida de Stock"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.rbMenorStockSalida)
        Me.GroupBox5.Controls.Add(Me.rbMayorStockSalida)
        Me.GroupBox5.Location = New System.Drawing.Point(48, 96)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(450, 70)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Segundo Criterio de Prioridad"
        '
        'rbMenorStockSalida
        '
        Me.rbMenorStockSalida.AutoSize = True
        Me.rbMenorStockSalida.Location = New System.Drawing.Point(10, 20)
        Me.rbMenorStockSalida.Name = "rbMenorStockSalida"
        Me.rbMenorStockSalida.Size = New System.Drawing.Size(145, 17)
        Me.rbMenorStockSalida.TabIndex = 0
        Me.rbMenorStockSalida.Text = "Menor Stock Primero"
        Me.rbMenorStockSalida.UseVisualStyleBackColor = True
        '
        'rbMayorStockSalida
        '
        Me.rbMayorStockSalida.AutoSize = True
        Me.rbMayorStockSalida.Checked = True
        Me.rbMayorStockSalida.Location = New System.Drawing.Point(10, 43)
        Me.rbMayorStockSalida.Name = "rbMayorStockSalida"
        Me.rbMayorStockSalida.Size = New System.Drawing.Size(145, 17)
        Me.rbMayorStockSalida.TabIndex = 1
        Me.rbMayorStockSalida.TabStop = True
        Me.rbMayorStockSalida.Text = "Mayor Stock Primero"
        Me.rbMayorStockSalida.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.rbCantidadStockSalida)
        Me.GroupBox6.Controls.Add(Me.rbAlturaUbicacionSalida)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 20)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(492, 70)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Primer Criterio de Prioridad"
        '
        'rbCantidadStockSalida
        '
        Me.rbCantidadStockSalida.AutoSize = True
        Me.rbCantidadStockSalida.Checked = True
        Me.rbCantidadStockSalida.Location = New System.Drawing.Point(10, 20)
        Me.rbCantidadStockSalida.Name = "rbCantidadStockSalida"
        Me.rbCantidadStockSalida.Size = New System.Drawing.Size(208, 17)
        Me.rbCantidadStockSalida.TabIndex = 0
        Me.rbCantidadStockSalida.TabStop = True
        Me.rbCantidadStockSalida.Text = "Prioridad por Cantidad de Stock"
        Me.rbCantidadStockSalida.UseVisualStyleBackColor = True
        '
        'rbAlturaUbicacionSalida
        '
        Me.rbAlturaUbicacionSalida.AutoSize = True
        Me.rbAlturaUbicacionSalida.Location = New System.Drawing.Point(10, 43)
        Me.rbAlturaUbicacionSalida.Name = "rbAlturaUbicacionSalida"
        Me.rbAlturaUbicacionSalida.Size = New System.Drawing.Size(475, 17)
        Me.rbAlturaUbicacionSalida.TabIndex = 1
        Me.rbAlturaUbicacionSalida.Text = "Prioridad por Almacén/Altura de Ubicación (Configurar en Pantalla Almacenes)"
        Me.rbAlturaUbicacionSalida.UseVisualStyleBackColor = True
        '
        'dlgConfiguracionEntradaSalidaStock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 422)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgConfiguracionEntradaSalidaStock"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuración de Entrada y Salida de Stock"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents rbAlturaUbicacionEntrada As System.Windows.Forms.RadioButton
    Friend WithEvents rbCantidadStockEntrada As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbMenorStockEntrada As System.Windows.Forms.RadioButton
    Friend WithEvents rbMayorStockEntrada As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rbMenorStockSalida As System.Windows.Forms.RadioButton
    Friend WithEvents rbMayorStockSalida As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents rbCantidadStockSalida As System.Windows.Forms.RadioButton
    Friend WithEvents rbAlturaUbicacionSalida As System.Windows.Forms.RadioButton
End Class
