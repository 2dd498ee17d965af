<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgCambioEstadoPresupuesto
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgCambioEstadoPresupuesto))
        Me.pFechaFin = New System.Windows.Forms.Panel()
        Me.dtFechaFin = New System.Windows.Forms.DateTimePicker()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.rbReparado = New System.Windows.Forms.RadioButton()
        Me.rbEnCurso = New System.Windows.Forms.RadioButton()
        Me.rbPendiente = New System.Windows.Forms.RadioButton()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.rbPasadoPedido = New System.Windows.Forms.RadioButton()
        Me.pFechaFin.SuspendLayout()
        Me.SuspendLayout()
        '
        'pFechaFin
        '
        Me.pFechaFin.Controls.Add(Me.dtFechaFin)
        Me.pFechaFin.Controls.Add(Me.Label20)
        Me.pFechaFin.Location = New System.Drawing.Point(19, 168)
        Me.pFechaFin.Name = "pFechaFin"
        Me.pFechaFin.Size = New System.Drawing.Size(182, 35)
        Me.pFechaFin.TabIndex = 149
        '
        'dtFechaFin
        '
        Me.dtFechaFin.Checked = False
        Me.dtFechaFin.CustomFormat = "dd/MM/yy"
        Me.dtFechaFin.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFechaFin.Location = New System.Drawing.Point(82, 8)
        Me.dtFechaFin.Name = "dtFechaFin"
        Me.dtFechaFin.Size = New System.Drawing.Size(97, 21)
        Me.dtFechaFin.TabIndex = 137
        Me.dtFechaFin.Value = New Date(2004, 7, 27, 15, 55, 42, 379)
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(3, 12)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(81, 13)
        Me.Label20.TabIndex = 138
        Me.Label20.Text = "Fecha Resp.:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbReparado
        '
        Me.rbReparado.BackColor = System.Drawing.Color.LightSalmon
        Me.rbReparado.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbReparado.Location = New System.Drawing.Point(19, 93)
        Me.rbReparado.Name = "rbReparado"
        Me.rbReparado.Size = New System.Drawing.Size(182, 28)
        Me.rbReparado.TabIndex = 148
        Me.rbReparado.Text = "RECHAZADO"
        Me.rbReparado.UseVisualStyleBackColor = False
        '
        'rbEnCurso
        '
        Me.rbEnCurso.BackColor = System.Drawing.Color.LightGreen
        Me.rbEnCurso.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbEnCurso.Location = New System.Drawing.Point(19, 54)
        Me.rbEnCurso.Name = "rbEnCurso"
        Me.rbEnCurso.Size = New System.Drawing.Size(182, 28)
        Me.rbEnCurso.TabIndex = 147
        Me.rbEnCurso.Text = "ACEPTADO"
        Me.rbEnCurso.UseVisualStyleBackColor = False
        '
        'rbPendiente
        '
        Me.rbPendiente.BackColor = System.Drawing.Color.LightYellow
        Me.rbPendiente.Checked = True
        Me.rbPendiente.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPendiente.Location = New System.Drawing.Point(19, 15)
        Me.rbPendiente.Name = "rbPendiente"
        Me.rbPendiente.Size = New System.Drawing.Size(182, 28)
        Me.rbPendiente.TabIndex = 146
        Me.rbPendiente.TabStop = True
        Me.rbPendiente.Text = "PENDIENTE"
        Me.rbPendiente.UseVisualStyleBackColor = False
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(116, 209)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 144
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
        Me.btnCancelar.Location = New System.Drawing.Point(19, 209)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 145
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'rbPasadoPedido
        '
        Me.rbPasadoPedido.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.rbPasadoPedido.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPasadoPedido.Location = New System.Drawing.Point(19, 132)
        Me.rbPasadoPedido.Name = "rbPasadoPedido"
        Me.rbPasadoPedido.Size = New System.Drawing.Size(182, 28)
        Me.rbPasadoPedido.TabIndex = 150
        Me.rbPasadoPedido.Text = "PASADO A PEDIDO"
        Me.rbPasadoPedido.UseVisualStyleBackColor = False
        '
        'dlgCambioEstadoPresupuesto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(213, 242)
        Me.ControlBox = False
        Me.Controls.Add(Me.rbPasadoPedido)
        Me.Controls.Add(Me.pFechaFin)
        Me.Controls.Add(Me.rbReparado)
        Me.Controls.Add(Me.rbEnCurso)
        Me.Controls.Add(Me.rbPendiente)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Name = "dlgCambioEstadoPresupuesto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Cambiar Estado del Presupuesto"
        Me.pFechaFin.ResumeLayout(False)
        Me.pFechaFin.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pFechaFin As System.Windows.Forms.Panel
    Friend WithEvents dtFechaFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents rbReparado As System.Windows.Forms.RadioButton
    Friend WithEvents rbEnCurso As System.Windows.Forms.RadioButton
    Friend WithEvents rbPendiente As System.Windows.Forms.RadioButton
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents rbPasadoPedido As System.Windows.Forms.RadioButton
End Class
