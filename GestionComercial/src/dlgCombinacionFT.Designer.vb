<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgCombinacionFT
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
        Me.lbCombinacion = New System.Windows.Forms.Label()
        Me.dgCaracteristicas = New System.Windows.Forms.DataGridView()
        Me.cGrupo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNCaracteristica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cValor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        CType(Me.dgCaracteristicas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbCombinacion
        '
        Me.lbCombinacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCombinacion.Location = New System.Drawing.Point(8, 8)
        Me.lbCombinacion.Name = "lbCombinacion"
        Me.lbCombinacion.Size = New System.Drawing.Size(624, 21)
        Me.lbCombinacion.Text = ""
        Me.lbCombinacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCombinacion.BackColor = System.Drawing.SystemColors.Info
        '
        'dgCaracteristicas
        '
        Me.dgCaracteristicas.AllowUserToAddRows = False
        Me.dgCaracteristicas.AllowUserToDeleteRows = False
        Me.dgCaracteristicas.BackgroundColor = System.Drawing.Color.White
        Me.dgCaracteristicas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgCaracteristicas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cGrupo, Me.cNCaracteristica, Me.cNombre, Me.cValor})
        Me.dgCaracteristicas.Location = New System.Drawing.Point(8, 36)
        Me.dgCaracteristicas.MultiSelect = False
        Me.dgCaracteristicas.Name = "dgCaracteristicas"
        Me.dgCaracteristicas.ReadOnly = True
        Me.dgCaracteristicas.RowHeadersVisible = False
        Me.dgCaracteristicas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgCaracteristicas.Size = New System.Drawing.Size(624, 362)
        Me.dgCaracteristicas.ReadOnly = False
        '
        'cGrupo
        '
        Me.cGrupo.DataPropertyName = "Grupo"
        Me.cGrupo.HeaderText = "Grupo"
        Me.cGrupo.Name = "cGrupo"
        Me.cGrupo.ReadOnly = True
        Me.cGrupo.Width = 120
        '
        'cNCaracteristica
        '
        Me.cNCaracteristica.DataPropertyName = "NCaracteristica"
        Me.cNCaracteristica.HeaderText = "Cód."
        Me.cNCaracteristica.Name = "cNCaracteristica"
        Me.cNCaracteristica.ReadOnly = True
        Me.cNCaracteristica.Width = 50
        '
        'cNombre
        '
        Me.cNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cNombre.DataPropertyName = "Nombre"
        Me.cNombre.HeaderText = "Característica"
        Me.cNombre.Name = "cNombre"
        Me.cNombre.ReadOnly = True
        '
        'cValor
        '
        Me.cValor.DataPropertyName = "Valor"
        Me.cValor.HeaderText = "Valor"
        Me.cValor.Name = "cValor"
        Me.cValor.ReadOnly = True
        Me.cValor.Width = 180
        Me.cValor.ReadOnly = False
        '
        'btnAceptar
        '
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Location = New System.Drawing.Point(450, 406)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(89, 27)
        Me.btnAceptar.Text = "Aceptar"
        '
        'btnCancelar
        '
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(545, 406)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(89, 27)
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'dlgCombinacionFT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 440)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.dgCaracteristicas)
        Me.Controls.Add(Me.lbCombinacion)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgCombinacionFT"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ficha Técnica de la Combinación"
        CType(Me.dgCaracteristicas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbCombinacion As System.Windows.Forms.Label
    Friend WithEvents dgCaracteristicas As System.Windows.Forms.DataGridView
    Friend WithEvents cGrupo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNCaracteristica As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
End Class
