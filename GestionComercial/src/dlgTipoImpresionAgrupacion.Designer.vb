<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgTipoImpresionAgrupacion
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgTipoImpresionAgrupacion))
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.gbTallas = New System.Windows.Forms.GroupBox()
        Me.rbImpresionDetallada = New System.Windows.Forms.RadioButton()
        Me.rbResumenGrupos = New System.Windows.Forms.RadioButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.gbTallas.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(65, 101)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(89, 27)
        Me.btnAceptar.TabIndex = 1
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(160, 101)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(89, 27)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbTallas
        '
        Me.gbTallas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gbTallas.Controls.Add(Me.rbImpresionDetallada)
        Me.gbTallas.Controls.Add(Me.rbResumenGrupos)
        Me.gbTallas.Location = New System.Drawing.Point(12, 12)
        Me.gbTallas.Name = "gbTallas"
        Me.gbTallas.Size = New System.Drawing.Size(291, 83)
        Me.gbTallas.TabIndex = 0
        Me.gbTallas.TabStop = False
        Me.gbTallas.Text = "Tipo de Impresión de la Agrupación"
        '
        'rbImpresionDetallada
        '
        Me.rbImpresionDetallada.AutoSize = True
        Me.rbImpresionDetallada.Checked = True
        Me.rbImpresionDetallada.Location = New System.Drawing.Point(19, 19)
        Me.rbImpresionDetallada.Name = "rbImpresionDetallada"
        Me.rbImpresionDetallada.Size = New System.Drawing.Size(118, 17)
        Me.rbImpresionDetallada.TabIndex = 0
        Me.rbImpresionDetallada.TabStop = True
        Me.rbImpresionDetallada.Text = "Impresión Detallada"
        Me.rbImpresionDetallada.UseVisualStyleBackColor = True
        '
        'rbResumenGrupos
        '
        Me.rbResumenGrupos.AutoSize = True
        Me.rbResumenGrupos.Location = New System.Drawing.Point(19, 51)
        Me.rbResumenGrupos.Name = "rbResumenGrupos"
        Me.rbResumenGrupos.Size = New System.Drawing.Size(265, 17)
        Me.rbResumenGrupos.TabIndex = 1
        Me.rbResumenGrupos.Text = "Impresión Resumida (Solo Encabezados de Grupo)"
        Me.rbResumenGrupos.UseVisualStyleBackColor = True
        '
        'dlgTipoImpresionAgrupacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(315, 140)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.gbTallas)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgTipoImpresionAgrupacion"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tipo de Impresión"
        Me.gbTallas.ResumeLayout(False)
        Me.gbTallas.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents gbTallas As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents rbImpresionDetallada As System.Windows.Forms.RadioButton
    Friend WithEvents rbResumenGrupos As System.Windows.Forms.RadioButton
End Class
