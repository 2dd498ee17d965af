<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgSeleccionAccion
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
        Me.btnFinalizarJornada = New System.Windows.Forms.Button()
        Me.btnSalidaOperario = New System.Windows.Forms.Button()
        Me.btnEntradaOperario = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnFinalizarJornada
        '
        Me.btnFinalizarJornada.BackColor = System.Drawing.Color.Orange
        Me.btnFinalizarJornada.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFinalizarJornada.Location = New System.Drawing.Point(497, 19)
        Me.btnFinalizarJornada.Name = "btnFinalizarJornada"
        Me.btnFinalizarJornada.Size = New System.Drawing.Size(222, 97)
        Me.btnFinalizarJornada.TabIndex = 0
        Me.btnFinalizarJornada.Text = "FINALIZAR JORNADA"
        Me.btnFinalizarJornada.UseVisualStyleBackColor = False
        '
        'btnSalidaOperario
        '
        Me.btnSalidaOperario.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnSalidaOperario.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalidaOperario.Location = New System.Drawing.Point(257, 19)
        Me.btnSalidaOperario.Name = "btnSalidaOperario"
        Me.btnSalidaOperario.Size = New System.Drawing.Size(222, 97)
        Me.btnSalidaOperario.TabIndex = 2
        Me.btnSalidaOperario.Text = "SALIDA OPERARIO"
        Me.btnSalidaOperario.UseVisualStyleBackColor = False
        '
        'btnEntradaOperario
        '
        Me.btnEntradaOperario.BackColor = System.Drawing.Color.LightGreen
        Me.btnEntradaOperario.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEntradaOperario.Location = New System.Drawing.Point(16, 19)
        Me.btnEntradaOperario.Name = "btnEntradaOperario"
        Me.btnEntradaOperario.Size = New System.Drawing.Size(222, 97)
        Me.btnEntradaOperario.TabIndex = 3
        Me.btnEntradaOperario.Text = "ENTRADA OPERARIO"
        Me.btnEntradaOperario.UseVisualStyleBackColor = False
        '
        'dlgSeleccionAccion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(738, 137)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnFinalizarJornada)
        Me.Controls.Add(Me.btnEntradaOperario)
        Me.Controls.Add(Me.btnSalidaOperario)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "dlgSeleccionAccion"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " "
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnFinalizarJornada As System.Windows.Forms.Button
    Friend WithEvents btnSalidaOperario As System.Windows.Forms.Button
    Friend WithEvents btnEntradaOperario As System.Windows.Forms.Button
End Class
