<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgAsignacionUnidadesEnvase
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgAsignacionUnidadesEnvase))
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtUnidadesEnvase1 = New System.Windows.Forms.TextBox()
        Me.txtUnidadesEnvase2 = New System.Windows.Forms.TextBox()
        Me.txtUnidadesEnvase3 = New System.Windows.Forms.TextBox()
        Me.lbEnvase1 = New System.Windows.Forms.Label()
        Me.lbEnvase2 = New System.Windows.Forms.Label()
        Me.lbEnvase3 = New System.Windows.Forms.Label()
        Me.pEnvase1 = New System.Windows.Forms.Panel()
        Me.pEnvase2 = New System.Windows.Forms.Panel()
        Me.pEnvase3 = New System.Windows.Forms.Panel()
        Me.pEnvase1.SuspendLayout()
        Me.pEnvase2.SuspendLayout()
        Me.pEnvase3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.Transparent
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.ForeColor = System.Drawing.Color.Black
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(239, 173)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(117, 46)
        Me.btnCancelar.TabIndex = 6
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.Transparent
        Me.btnAceptar.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.ForeColor = System.Drawing.Color.Black
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(115, 173)
        Me.btnAceptar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(116, 46)
        Me.btnAceptar.TabIndex = 5
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "NOrden"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº Orden"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Articulo"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Color"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Talla"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Proceso"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Proceso"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "IDLinea"
        Me.DataGridViewTextBoxColumn6.HeaderText = "IDLinea"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "NProceso"
        Me.DataGridViewTextBoxColumn7.HeaderText = "NProceso"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Validación"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'txtUnidadesEnvase1
        '
        Me.txtUnidadesEnvase1.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnidadesEnvase1.Location = New System.Drawing.Point(335, 6)
        Me.txtUnidadesEnvase1.Name = "txtUnidadesEnvase1"
        Me.txtUnidadesEnvase1.Size = New System.Drawing.Size(117, 43)
        Me.txtUnidadesEnvase1.TabIndex = 369
        Me.txtUnidadesEnvase1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtUnidadesEnvase2
        '
        Me.txtUnidadesEnvase2.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnidadesEnvase2.Location = New System.Drawing.Point(335, 6)
        Me.txtUnidadesEnvase2.Name = "txtUnidadesEnvase2"
        Me.txtUnidadesEnvase2.Size = New System.Drawing.Size(117, 43)
        Me.txtUnidadesEnvase2.TabIndex = 370
        Me.txtUnidadesEnvase2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtUnidadesEnvase3
        '
        Me.txtUnidadesEnvase3.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnidadesEnvase3.Location = New System.Drawing.Point(335, 6)
        Me.txtUnidadesEnvase3.Name = "txtUnidadesEnvase3"
        Me.txtUnidadesEnvase3.Size = New System.Drawing.Size(117, 43)
        Me.txtUnidadesEnvase3.TabIndex = 371
        Me.txtUnidadesEnvase3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbEnvase1
        '
        Me.lbEnvase1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbEnvase1.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnvase1.Location = New System.Drawing.Point(7, 13)
        Me.lbEnvase1.Name = "lbEnvase1"
        Me.lbEnvase1.Size = New System.Drawing.Size(329, 29)
        Me.lbEnvase1.TabIndex = 372
        Me.lbEnvase1.Text = "Uds. Envase 1:"
        Me.lbEnvase1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbEnvase2
        '
        Me.lbEnvase2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbEnvase2.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnvase2.Location = New System.Drawing.Point(7, 13)
        Me.lbEnvase2.Name = "lbEnvase2"
        Me.lbEnvase2.Size = New System.Drawing.Size(329, 29)
        Me.lbEnvase2.TabIndex = 373
        Me.lbEnvase2.Text = "Uds. Envase 2:"
        Me.lbEnvase2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbEnvase3
        '
        Me.lbEnvase3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbEnvase3.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnvase3.Location = New System.Drawing.Point(10, 13)
        Me.lbEnvase3.Name = "lbEnvase3"
        Me.lbEnvase3.Size = New System.Drawing.Size(326, 29)
        Me.lbEnvase3.TabIndex = 374
        Me.lbEnvase3.Text = "Uds. Envase 3:"
        Me.lbEnvase3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pEnvase1
        '
        Me.pEnvase1.Controls.Add(Me.txtUnidadesEnvase1)
        Me.pEnvase1.Controls.Add(Me.lbEnvase1)
        Me.pEnvase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pEnvase1.Location = New System.Drawing.Point(0, 0)
        Me.pEnvase1.Name = "pEnvase1"
        Me.pEnvase1.Size = New System.Drawing.Size(466, 56)
        Me.pEnvase1.TabIndex = 375
        Me.pEnvase1.Visible = False
        '
        'pEnvase2
        '
        Me.pEnvase2.Controls.Add(Me.txtUnidadesEnvase2)
        Me.pEnvase2.Controls.Add(Me.lbEnvase2)
        Me.pEnvase2.Dock = System.Windows.Forms.DockStyle.Top
        Me.pEnvase2.Location = New System.Drawing.Point(0, 56)
        Me.pEnvase2.Name = "pEnvase2"
        Me.pEnvase2.Size = New System.Drawing.Size(466, 56)
        Me.pEnvase2.TabIndex = 377
        Me.pEnvase2.Visible = False
        '
        'pEnvase3
        '
        Me.pEnvase3.Controls.Add(Me.txtUnidadesEnvase3)
        Me.pEnvase3.Controls.Add(Me.lbEnvase3)
        Me.pEnvase3.Dock = System.Windows.Forms.DockStyle.Top
        Me.pEnvase3.Location = New System.Drawing.Point(0, 112)
        Me.pEnvase3.Name = "pEnvase3"
        Me.pEnvase3.Size = New System.Drawing.Size(466, 56)
        Me.pEnvase3.TabIndex = 378
        Me.pEnvase3.Visible = False
        '
        'dlgAsignacionUnidadesEnvase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(13.0!, 29.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(466, 226)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.pEnvase3)
        Me.Controls.Add(Me.pEnvase2)
        Me.Controls.Add(Me.pEnvase1)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "dlgAsignacionUnidadesEnvase"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Asignación de Unidades a Envase"
        Me.pEnvase1.ResumeLayout(False)
        Me.pEnvase1.PerformLayout()
        Me.pEnvase2.ResumeLayout(False)
        Me.pEnvase2.PerformLayout()
        Me.pEnvase3.ResumeLayout(False)
        Me.pEnvase3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtUnidadesEnvase1 As System.Windows.Forms.TextBox
    Friend WithEvents txtUnidadesEnvase2 As System.Windows.Forms.TextBox
    Friend WithEvents txtUnidadesEnvase3 As System.Windows.Forms.TextBox
    Friend WithEvents lbEnvase1 As System.Windows.Forms.Label
    Friend WithEvents lbEnvase2 As System.Windows.Forms.Label
    Friend WithEvents lbEnvase3 As System.Windows.Forms.Label
    Friend WithEvents pEnvase1 As System.Windows.Forms.Panel
    Friend WithEvents pEnvase2 As System.Windows.Forms.Panel
    Friend WithEvents pEnvase3 As System.Windows.Forms.Panel
End Class
