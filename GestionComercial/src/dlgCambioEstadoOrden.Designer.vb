<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgCambioEstadoOrden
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
        Me.rbEstado0 = New System.Windows.Forms.RadioButton()
        Me.rbEstado1 = New System.Windows.Forms.RadioButton()
        Me.rbEstado2 = New System.Windows.Forms.RadioButton()
        Me.rbEstado3 = New System.Windows.Forms.RadioButton()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'rbEstado0
        '
        Me.rbEstado0.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbEstado0.Font = New System.Drawing.Font("Tahoma", 18!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbEstado0.Location = New System.Drawing.Point(20, 64)
        Me.rbEstado0.Name = "rbEstado0"
        Me.rbEstado0.Size = New System.Drawing.Size(487, 54)
        Me.rbEstado0.Text = "PENDIENTE"
        Me.rbEstado0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbEstado0.UseVisualStyleBackColor = True
        '
        'rbEstado1
        '
        Me.rbEstado1.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbEstado1.Font = New System.Drawing.Font("Tahoma", 18!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbEstado1.Location = New System.Drawing.Point(20, 126)
        Me.rbEstado1.Name = "rbEstado1"
        Me.rbEstado1.Size = New System.Drawing.Size(487, 54)
        Me.rbEstado1.Text = "FABRICANDO"
        Me.rbEstado1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbEstado1.UseVisualStyleBackColor = True
        '
        'rbEstado2
        '
        Me.rbEstado2.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbEstado2.Font = New System.Drawing.Font("Tahoma", 18!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbEstado2.Location = New System.Drawing.Point(20, 188)
        Me.rbEstado2.Name = "rbEstado2"
        Me.rbEstado2.Size = New System.Drawing.Size(487, 54)
        Me.rbEstado2.Text = "FINALIZADA"
        Me.rbEstado2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbEstado2.UseVisualStyleBackColor = True
        '
        'rbEstado3
        '
        Me.rbEstado3.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbEstado3.Font = New System.Drawing.Font("Tahoma", 18!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbEstado3.Location = New System.Drawing.Point(20, 250)
        Me.rbEstado3.Name = "rbEstado3"
        Me.rbEstado3.Size = New System.Drawing.Size(487, 54)
        Me.rbEstado3.Text = "ARCHIVADA"
        Me.rbEstado3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbEstado3.UseVisualStyleBackColor = True
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.Transparent
        Me.btnAceptar.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Location = New System.Drawing.Point(282, 320)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(116, 46)
        Me.btnAceptar.Text = "Aceptar"
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.Transparent
        Me.btnCancelar.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(406, 320)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(116, 46)
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(527, 54)
        Me.Label1.Text = "CAMBIO ESTADO ORDEN"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dlgCambioEstadoOrden
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(13.0!, 29.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(527, 372)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.rbEstado3)
        Me.Controls.Add(Me.rbEstado2)
        Me.Controls.Add(Me.rbEstado1)
        Me.Controls.Add(Me.rbEstado0)
        Me.Font = New System.Drawing.Font("Tahoma", 18!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgCambioEstadoOrden"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Cambio Estado Orden"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbEstado0 As System.Windows.Forms.RadioButton
    Friend WithEvents rbEstado1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbEstado2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbEstado3 As System.Windows.Forms.RadioButton
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
