<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgConfiguracionEtiquetado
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpUnidades = New System.Windows.Forms.TabPage()
        Me.dgUnidades = New System.Windows.Forms.DataGridView()
        Me.cNivelSaldoUnidades = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cEtiquetaUnidades = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNCopiasUnidades = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpEnvasado1 = New System.Windows.Forms.TabPage()
        Me.dgEnvasado1 = New System.Windows.Forms.DataGridView()
        Me.cNivelSaldoEnvasado1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cEtiquetaEnvasado1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNCopiasEnvasado1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpEnvasado2 = New System.Windows.Forms.TabPage()
        Me.dgEnvasado2 = New System.Windows.Forms.DataGridView()
        Me.cNivelSaldoEnvasado2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cEtiquetaEnvasado2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNCopiasEnvasado2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpEnvasado3 = New System.Windows.Forms.TabPage()
        Me.dgEnvasado3 = New System.Windows.Forms.DataGridView()
        Me.cNivelSaldoEnvasado3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cEtiquetaEnvasado3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNCopiasEnvasado3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbNivel = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbEtiqueta = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCopias = New System.Windows.Forms.TextBox()
        Me.btnAñadir = New System.Windows.Forms.Button()
        Me.btnQuitar = New System.Windows.Forms.Button()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        CType(Me.dgUnidades, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgEnvasado1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgEnvasado2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgEnvasado3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.tpUnidades.SuspendLayout()
        Me.tpEnvasado1.SuspendLayout()
        Me.tpEnvasado2.SuspendLayout()
        Me.tpEnvasado3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpUnidades)
        Me.TabControl1.Controls.Add(Me.tpEnvasado1)
        Me.TabControl1.Controls.Add(Me.tpEnvasado2)
        Me.TabControl1.Controls.Add(Me.tpEnvasado3)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(584, 252)
        '
        'tpUnidades
        '
        Me.tpUnidades.Controls.Add(Me.dgUnidades)
        Me.tpUnidades.Location = New System.Drawing.Point(4, 22)
        Me.tpUnidades.Name = "tpUnidades"
        Me.tpUnidades.Padding = New System.Windows.Forms.Padding(3)
        Me.tpUnidades.Size = New System.Drawing.Size(576, 226)
        Me.tpUnidades.Text = "Unidades"
        Me.tpUnidades.UseVisualStyleBackColor = True
        '
        'dgUnidades
        '
        Me.dgUnidades.AllowUserToAddRows = False
        Me.dgUnidades.AllowUserToDeleteRows = False
        Me.dgUnidades.BackgroundColor = System.Drawing.Color.White
        Me.dgUnidades.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgUnidades.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNivelSaldoUnidades, Me.cEtiquetaUnidades, Me.cNCopiasUnidades})
        Me.dgUnidades.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgUnidades.Location = New System.Drawing.Point(3, 3)
        Me.dgUnidades.MultiSelect = False
        Me.dgUnidades.Name = "dgUnidades"
        Me.dgUnidades.ReadOnly = True
        Me.dgUnidades.RowHeadersVisible = False
        Me.dgUnidades.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgUnidades.Size = New System.Drawing.Size(570, 220)
        Me.dgUnidades.ReadOnly = False
        '
        'cNivelSaldoUnidades
        '
        Me.cNivelSaldoUnidades.DataPropertyName = "NivelSaldo"
        Me.cNivelSaldoUnidades.HeaderText = "Nivel Saldo"
        Me.cNivelSaldoUnidades.Name = "cNivelSaldoUnidades"
        Me.cNivelSaldoUnidades.ReadOnly = True
        Me.cNivelSaldoUnidades.Width = 140
        '
        'cEtiquetaUnidades
        '
        Me.cEtiquetaUnidades.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cEtiquetaUnidades.DataPropertyName = "Nombre"
        Me.cEtiquetaUnidades.HeaderText = "Etiqueta"
        Me.cEtiquetaUnidades.Name = "cEtiquetaUnidades"
        Me.cEtiquetaUnidades.ReadOnly = True
        '
        'cNCopiasUnidades
        '
        Me.cNCopiasUnidades.DataPropertyName = "NCopias"
        Me.cNCopiasUnidades.HeaderText = "Copias"
        Me.cNCopiasUnidades.Name = "cNCopiasUnidades"
        Me.cNCopiasUnidades.ReadOnly = True
        Me.cNCopiasUnidades.Width = 60
        Me.cNCopiasUnidades.ReadOnly = False
        '
        'tpEnvasado1
        '
        Me.tpEnvasado1.Controls.Add(Me.dgEnvasado1)
        Me.tpEnvasado1.Location = New System.Drawing.Point(4, 22)
        Me.tpEnvasado1.Name = "tpEnvasado1"
        Me.tpEnvasado1.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEnvasado1.Size = New System.Drawing.Size(576, 226)
        Me.tpEnvasado1.Text = "Envase 1"
        Me.tpEnvasado1.UseVisualStyleBackColor = True
        '
        'dgEnvasado1
        '
        Me.dgEnvasado1.AllowUserToAddRows = False
        Me.dgEnvasado1.AllowUserToDeleteRows = False
        Me.dgEnvasado1.BackgroundColor = System.Drawing.Color.White
        Me.dgEnvasado1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgEnvasado1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNivelSaldoEnvasado1, Me.cEtiquetaEnvasado1, Me.cNCopiasEnvasado1})
        Me.dgEnvasado1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgEnvasado1.Location = New System.Drawing.Point(3, 3)
        Me.dgEnvasado1.MultiSelect = False
        Me.dgEnvasado1.Name = "dgEnvasado1"
        Me.dgEnvasado1.ReadOnly = True
        Me.dgEnvasado1.RowHeadersVisible = False
        Me.dgEnvasado1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgEnvasado1.Size = New System.Drawing.Size(570, 220)
        Me.dgEnvasado1.ReadOnly = False
        '
        'cNivelSaldoEnvasado1
        '
        Me.cNivelSaldoEnvasado1.DataPropertyName = "NivelSaldo"
        Me.cNivelSaldoEnvasado1.HeaderText = "Nivel Saldo"
        Me.cNivelSaldoEnvasado1.Name = "cNivelSaldoEnvasado1"
        Me.cNivelSaldoEnvasado1.ReadOnly = True
        Me.cNivelSaldoEnvasado1.Width = 140
        '
        'cEtiquetaEnvasado1
        '
        Me.cEtiquetaEnvasado1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cEtiquetaEnvasado1.DataPropertyName = "Nombre"
        Me.cEtiquetaEnvasado1.HeaderText = "Etiqueta"
        Me.cEtiquetaEnvasado1.Name = "cEtiquetaEnvasado1"
        Me.cEtiquetaEnvasado1.ReadOnly = True
        '
        'cNCopiasEnvasado1
        '
        Me.cNCopiasEnvasado1.DataPropertyName = "NCopias"
        Me.cNCopiasEnvasado1.HeaderText = "Copias"
        Me.cNCopiasEnvasado1.Name = "cNCopiasEnvasado1"
        Me.cNCopiasEnvasado1.ReadOnly = True
        Me.cNCopiasEnvasado1.Width = 60
        Me.cNCopiasEnvasado1.ReadOnly = False
        '
        'tpEnvasado2
        '
        Me.tpEnvasado2.Controls.Add(Me.dgEnvasado2)
        Me.tpEnvasado2.Location = New System.Drawing.Point(4, 22)
        Me.tpEnvasado2.Name = "tpEnvasado2"
        Me.tpEnvasado2.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEnvasado2.Size = New System.Drawing.Size(576, 226)
        Me.tpEnvasado2.Text = "Envase 2"
        Me.tpEnvasado2.UseVisualStyleBackColor = True
        '
        'dgEnvasado2
        '
        Me.dgEnvasado2.AllowUserToAddRows = False
        Me.dgEnvasado2.AllowUserToDeleteRows = False
        Me.dgEnvasado2.BackgroundColor = System.Drawing.Color.White
        Me.dgEnvasado2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgEnvasado2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNivelSaldoEnvasado2, Me.cEtiquetaEnvasado2, Me.cNCopiasEnvasado2})
        Me.dgEnvasado2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgEnvasado2.Location = New System.Drawing.Point(3, 3)
        Me.dgEnvasado2.MultiSelect = False
        Me.dgEnvasado2.Name = "dgEnvasado2"
        Me.dgEnvasado2.ReadOnly = True
        Me.dgEnvasado2.RowHeadersVisible = False
        Me.dgEnvasado2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgEnvasado2.Size = New System.Drawing.Size(570, 220)
        Me.dgEnvasado2.ReadOnly = False
        '
        'cNivelSaldoEnvasado2
        '
        Me.cNivelSaldoEnvasado2.DataPropertyName = "NivelSaldo"
        Me.cNivelSaldoEnvasado2.HeaderText = "Nivel Saldo"
        Me.cNivelSaldoEnvasado2.Name = "cNivelSaldoEnvasado2"
        Me.cNivelSaldoEnvasado2.ReadOnly = True
        Me.cNivelSaldoEnvasado2.Width = 140
        '
        'cEtiquetaEnvasado2
        '
        Me.cEtiquetaEnvasado2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cEtiquetaEnvasado2.DataPropertyName = "Nombre"
        Me.cEtiquetaEnvasado2.HeaderText = "Etiqueta"
        Me.cEtiquetaEnvasado2.Name = "cEtiquetaEnvasado2"
        Me.cEtiquetaEnvasado2.ReadOnly = True
        '
        'cNCopiasEnvasado2
        '
        Me.cNCopiasEnvasado2.DataPropertyName = "NCopias"
        Me.cNCopiasEnvasado2.HeaderText = "Copias"
        Me.cNCopiasEnvasado2.Name = "cNCopiasEnvasado2"
        Me.cNCopiasEnvasado2.ReadOnly = True
        Me.cNCopiasEnvasado2.Width = 60
        Me.cNCopiasEnvasado2.ReadOnly = False
        '
        'tpEnvasado3
        '
        Me.tpEnvasado3.Controls.Add(Me.dgEnvasado3)
        Me.tpEnvasado3.Location = New System.Drawing.Point(4, 22)
        Me.tpEnvasado3.Name = "tpEnvasado3"
        Me.tpEnvasado3.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEnvasado3.Size = New System.Drawing.Size(576, 226)
        Me.tpEnvasado3.Text = "Envase 3"
        Me.tpEnvasado3.UseVisualStyleBackColor = True
        '
        'dgEnvasado3
        '
        Me.dgEnvasado3.AllowUserToAddRows = False
        Me.dgEnvasado3.AllowUserToDeleteRows = False
        Me.dgEnvasado3.BackgroundColor = System.Drawing.Color.White
        Me.dgEnvasado3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgEnvasado3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNivelSaldoEnvasado3, Me.cEtiquetaEnvasado3, Me.cNCopiasEnvasado3})
        Me.dgEnvasado3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgEnvasado3.Location = New System.Drawing.Point(3, 3)
        Me.dgEnvasado3.MultiSelect = False
        Me.dgEnvasado3.Name = "dgEnvasado3"
        Me.dgEnvasado3.ReadOnly = True
        Me.dgEnvasado3.RowHeadersVisible = False
        Me.dgEnvasado3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgEnvasado3.Size = New System.Drawing.Size(570, 220)
        Me.dgEnvasado3.ReadOnly = False
        '
        'cNivelSaldoEnvasado3
        '
        Me.cNivelSaldoEnvasado3.DataPropertyName = "NivelSaldo"
        Me.cNivelSaldoEnvasado3.HeaderText = "Nivel Saldo"
        Me.cNivelSaldoEnvasado3.Name = "cNivelSaldoEnvasado3"
        Me.cNivelSaldoEnvasado3.ReadOnly = True
        Me.cNivelSaldoEnvasado3.Width = 140
        '
        'cEtiquetaEnvasado3
        '
        Me.cEtiquetaEnvasado3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cEtiquetaEnvasado3.DataPropertyName = "Nombre"
        Me.cEtiquetaEnvasado3.HeaderText = "Etiqueta"
        Me.cEtiquetaEnvasado3.Name = "cEtiquetaEnvasado3"
        Me.cEtiquetaEnvasado3.ReadOnly = True
        '
        'cNCopiasEnvasado3
        '
        Me.cNCopiasEnvasado3.DataPropertyName = "NCopias"
        Me.cNCopiasEnvasado3.HeaderText = "Copias"
        Me.cNCopiasEnvasado3.Name = "cNCopiasEnvasado3"
        Me.cNCopiasEnvasado3.ReadOnly = True
        Me.cNCopiasEnvasado3.Width = 60
        Me.cNCopiasEnvasado3.ReadOnly = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 270)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 21)
        Me.Label1.Text = "Nivel :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbNivel
        '
        Me.cbNivel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbNivel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbNivel.Location = New System.Drawing.Point(72, 270)
        Me.cbNivel.Name = "cbNivel"
        Me.cbNivel.Size = New System.Drawing.Size(150, 21)
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(226, 270)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 21)
        Me.Label2.Text = "Etiqueta :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbEtiqueta
        '
        Me.cbEtiqueta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEtiqueta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEtiqueta.Location = New System.Drawing.Point(300, 270)
        Me.cbEtiqueta.Name = "cbEtiqueta"
        Me.cbEtiqueta.Size = New System.Drawing.Size(200, 21)
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 300)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 21)
        Me.Label3.Text = "Copias :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCopias
        '
        Me.txtCopias.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopias.Location = New System.Drawing.Point(72, 300)
        Me.txtCopias.Name = "txtCopias"
        Me.txtCopias.Size = New System.Drawing.Size(50, 21)
        Me.txtCopias.Text = "1"
        Me.txtCopias.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnAñadir
        '
        Me.btnAñadir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadir.Location = New System.Drawing.Point(300, 298)
        Me.btnAñadir.Name = "btnAñadir"
        Me.btnAñadir.Size = New System.Drawing.Size(89, 25)
        Me.btnAñadir.Text = "Añadir"
        '
        'btnQuitar
        '
        Me.btnQuitar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitar.Location = New System.Drawing.Point(395, 298)
        Me.btnQuitar.Name = "btnQuitar"
        Me.btnQuitar.Size = New System.Drawing.Size(89, 25)
        Me.btnQuitar.Text = "Quitar"
        '
        'btnAceptar
        '
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Location = New System.Drawing.Point(410, 366)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(89, 27)
        Me.btnAceptar.Text = "Aceptar"
        '
        'btnCancelar
        '
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(505, 366)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(89, 27)
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'dlgConfiguracionEtiquetado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 400)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnQuitar)
        Me.Controls.Add(Me.btnAñadir)
        Me.Controls.Add(Me.txtCopias)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cbEtiqueta)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cbNivel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgConfiguracionEtiquetado"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Etiquetado"
        CType(Me.dgUnidades, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgEnvasado1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgEnvasado2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgEnvasado3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.tpUnidades.ResumeLayout(False)
        Me.tpEnvasado1.ResumeLayout(False)
        Me.tpEnvasado2.ResumeLayout(False)
        Me.tpEnvasado3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpUnidades As System.Windows.Forms.TabPage
    Friend WithEvents dgUnidades As System.Windows.Forms.DataGridView
    Friend WithEvents cNivelSaldoUnidades As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cEtiquetaUnidades As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNCopiasUnidades As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpEnvasado1 As System.Windows.Forms.TabPage
    Friend WithEvents dgEnvasado1 As System.Windows.Forms.DataGridView
    Friend WithEvents cNivelSaldoEnvasado1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cEtiquetaEnvasado1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNCopiasEnvasado1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpEnvasado2 As System.Windows.Forms.TabPage
    Friend WithEvents dgEnvasado2 As System.Windows.Forms.DataGridView
    Friend WithEvents cNivelSaldoEnvasado2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cEtiquetaEnvasado2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNCopiasEnvasado2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpEnvasado3 As System.Windows.Forms.TabPage
    Friend WithEvents dgEnvasado3 As System.Windows.Forms.DataGridView
    Friend WithEvents cNivelSaldoEnvasado3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cEtiquetaEnvasado3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNCopiasEnvasado3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbNivel As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbEtiqueta As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCopias As System.Windows.Forms.TextBox
    Friend WithEvents btnAñadir As System.Windows.Forms.Button
    Friend WithEvents btnQuitar As System.Windows.Forms.Button
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
End Class
