<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgTipoImpresionFact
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgTipoImpresionFact))
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.rbIngles = New System.Windows.Forms.RadioButton
        Me.rbEspañol = New System.Windows.Forms.RadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.cbTipoImpresionFacturas = New System.Windows.Forms.ComboBox
        Me.Label96 = New System.Windows.Forms.Label
        Me.cbDiseño = New System.Windows.Forms.ComboBox
        Me.ckAgrupar = New System.Windows.Forms.CheckBox
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(184, 183)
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
        Me.btnCancelar.Location = New System.Drawing.Point(275, 183)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 185
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.rbIngles)
        Me.GroupBox6.Controls.Add(Me.rbEspañol)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 70)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(228, 40)
        Me.GroupBox6.TabIndex = 195
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Idioma"
        '
        'rbIngles
        '
        Me.rbIngles.AutoSize = True
        Me.rbIngles.Location = New System.Drawing.Point(116, 17)
        Me.rbIngles.Name = "rbIngles"
        Me.rbIngles.Size = New System.Drawing.Size(53, 17)
        Me.rbIngles.TabIndex = 189
        Me.rbIngles.Text = "Inglés"
        Me.rbIngles.UseVisualStyleBackColor = True
        '
        'rbEspañol
        '
        Me.rbEspañol.AutoSize = True
        Me.rbEspañol.Checked = True
        Me.rbEspañol.Location = New System.Drawing.Point(16, 17)
        Me.rbEspañol.Name = "rbEspañol"
        Me.rbEspañol.Size = New System.Drawing.Size(63, 17)
        Me.rbEspañol.TabIndex = 188
        Me.rbEspañol.TabStop = True
        Me.rbEspañol.Text = "Español"
        Me.rbEspañol.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cbTipoImpresionFacturas)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 12)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(228, 52)
        Me.GroupBox5.TabIndex = 194
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Tipo de Impresión"
        '
        'cbTipoImpresionFacturas
        '
        Me.cbTipoImpresionFacturas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoImpresionFacturas.FormattingEnabled = True
        Me.cbTipoImpresionFacturas.Items.AddRange(New Object() {"PLANTILLA", "NORMAL"})
        Me.cbTipoImpresionFacturas.Location = New System.Drawing.Point(6, 20)
        Me.cbTipoImpresionFacturas.Name = "cbTipoImpresionFacturas"
        Me.cbTipoImpresionFacturas.Size = New System.Drawing.Size(216, 21)
        Me.cbTipoImpresionFacturas.TabIndex = 190
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(11, 123)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(130, 13)
        Me.Label96.TabIndex = 278
        Me.Label96.Text = "Diseño Impresiones :"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbDiseño
        '
        Me.cbDiseño.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDiseño.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDiseño.Location = New System.Drawing.Point(14, 139)
        Me.cbDiseño.Name = "cbDiseño"
        Me.cbDiseño.Size = New System.Drawing.Size(346, 21)
        Me.cbDiseño.TabIndex = 277
        '
        'ckAgrupar
        '
        Me.ckAgrupar.AutoSize = True
        Me.ckAgrupar.Location = New System.Drawing.Point(243, 87)
        Me.ckAgrupar.Name = "ckAgrupar"
        Me.ckAgrupar.Size = New System.Drawing.Size(117, 17)
        Me.ckAgrupar.TabIndex = 279
        Me.ckAgrupar.Text = "Agrupar Conceptos"
        Me.ckAgrupar.UseVisualStyleBackColor = True
        '
        'dlgTipoImpresionFact
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(372, 222)
        Me.ControlBox = False
        Me.Controls.Add(Me.ckAgrupar)
        Me.Controls.Add(Me.Label96)
        Me.Controls.Add(Me.cbDiseño)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Name = "dlgTipoImpresionFact"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tipo de Impresión"
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents rbIngles As System.Windows.Forms.RadioButton
    Friend WithEvents rbEspañol As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents cbTipoImpresionFacturas As System.Windows.Forms.ComboBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents cbDiseño As System.Windows.Forms.ComboBox
    Friend WithEvents ckAgrupar As System.Windows.Forms.CheckBox
End Class
