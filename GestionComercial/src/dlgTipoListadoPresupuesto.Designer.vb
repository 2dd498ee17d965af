<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgTipoListadoPresupuesto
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
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgTipoListadoPresupuesto))
      Me.btnAceptar = New System.Windows.Forms.Button
      Me.btnCancelar = New System.Windows.Forms.Button
      Me.CachedlistadoEntradasSalidas1 = New GestionComercial.CachedlistadoEntradasSalidas
      Me.Label96 = New System.Windows.Forms.Label
      Me.cbDiseño = New System.Windows.Forms.ComboBox
      Me.SuspendLayout()
      '
      'btnAceptar
      '
      Me.btnAceptar.BackColor = System.Drawing.Color.White
      Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
      Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
      Me.btnAceptar.Location = New System.Drawing.Point(184, 51)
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
      Me.btnCancelar.Location = New System.Drawing.Point(275, 51)
      Me.btnCancelar.Name = "btnCancelar"
      Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
      Me.btnCancelar.TabIndex = 183
      Me.btnCancelar.Text = "Cancelar"
      Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      Me.btnCancelar.UseVisualStyleBackColor = False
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
      Me.cbDiseño.Size = New System.Drawing.Size(346, 21)
      Me.cbDiseño.TabIndex = 281
      '
      'dlgTipoListadoPresupuesto
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
      Me.ClientSize = New System.Drawing.Size(372, 88)
      Me.ControlBox = False
      Me.Controls.Add(Me.Label96)
      Me.Controls.Add(Me.cbDiseño)
      Me.Controls.Add(Me.btnAceptar)
      Me.Controls.Add(Me.btnCancelar)
      Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
      Me.KeyPreview = True
      Me.Name = "dlgTipoListadoPresupuesto"
      Me.ShowIcon = False
      Me.ShowInTaskbar = False
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
      Me.Text = "Tipo Listado Presupuesto"
      Me.ResumeLayout(False)
      Me.PerformLayout()

   End Sub
   Friend WithEvents btnAceptar As System.Windows.Forms.Button
   Friend WithEvents btnCancelar As System.Windows.Forms.Button
   Friend WithEvents CachedlistadoEntradasSalidas1 As GestionComercial.CachedlistadoEntradasSalidas
   Friend WithEvents Label96 As System.Windows.Forms.Label
   Friend WithEvents cbDiseño As System.Windows.Forms.ComboBox
End Class
