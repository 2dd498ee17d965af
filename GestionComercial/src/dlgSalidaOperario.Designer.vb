<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgSalidaOperario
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
        Me.btnVolverPrincipal = New System.Windows.Forms.Button()
        Me.btnBloquearProceso = New System.Windows.Forms.Button()
        Me.btnSalidaOperario = New System.Windows.Forms.Button()
        Me.btnDesbloquearProceso = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnVolverPrincipal
        '
        Me.btnVolverPrincipal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnVolverPrincipal.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVolverPrincipal.Location = New System.Drawing.Point(12, 19)
        Me.btnVolverPrincipal.Name = "btnVolverPrincipal"
        Me.btnVolverPrincipal.Size = New System.Drawing.Size(222, 97)
        Me.btnVolverPrincipal.TabIndex = 0
        Me.btnVolverPrincipal.Text = "VOLVER A PRINCIPAL"
        Me.btnVolverPrincipal.UseVisualStyleBackColor = False
        '
        'btnBloquearProceso
        '
        Me.btnBloquearProceso.BackColor = System.Drawing.Color.SkyBlue
        Me.btnBloquearProceso.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBloquearProceso.Location = New System.Drawing.Point(251, 19)
        Me.btnBloquearProceso.Name = "btnBloquearProceso"
        Me.btnBloquearProceso.Size = New System.Drawing.Size(222, 97)
        Me.btnBloquearProceso.TabIndex = 1
        Me.btnBloquearProceso.Text = "BLOQUEAR PROCESO"
        Me.btnBloquearProceso.UseVisualStyleBackColor = False
        Me.btnBloquearProceso.Visible = False
        '
        'btnSalidaOperario
        '
        Me.btnSalidaOperario.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnSalidaOperario.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalidaOperario.Location = New System.Drawing.Point(491, 19)
        Me.btnSalidaOperario.Name = "btnSalidaOperario"
        Me.btnSalidaOperario.Size = New System.Drawing.Size(222, 97)
        Me.btnSalidaOperario.TabIndex = 2
        Me.btnSalidaOperario.Text = "SALIDA OPERARIO"
        Me.btnSalidaOperario.UseVisualStyleBackColor = False
        '
        'btnDesbloquearProceso
        '
        Me.btnDesbloquearProceso.BackColor = System.Drawing.Color.LightGreen
        Me.btnDesbloquearProceso.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDesbloquearProceso.Location = New System.Drawing.Point(251, 19)
        Me.btnDesbloquearProceso.Name = "btnDesbloquearProceso"
        Me.btnDesbloquearProceso.Size = New System.Drawing.Size(222, 97)
        Me.btnDesbloquearProceso.TabIndex = 3
        Me.btnDesbloquearProceso.Text = "DESBLOQUEAR PROCESO"
        Me.btnDesbloquearProceso.UseVisualStyleBackColor = False
        Me.btnDesbloquearProceso.Visible = False
        '
        'dlgSalidaOperario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(738, 137)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnSalidaOperario)
        Me.Controls.Add(Me.btnVolverPrincipal)
        Me.Controls.Add(Me.btnDesbloquearProceso)
        Me.Controls.Add(Me.btnBloquearProceso)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "dlgSalidaOperario"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " "
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnVolverPrincipal As System.Windows.Forms.Button
    Friend WithEvents btnBloquearProceso As System.Windows.Forms.Button
    Friend WithEvents btnSalidaOperario As System.Windows.Forms.Button
    Friend WithEvents btnDesbloquearProceso As System.Windows.Forms.Button
End Class
