<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgTarifasTrans
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgTarifasTrans))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.gbTransportista = New System.Windows.Forms.GroupBox
        Me.btnBuscarTransportista = New System.Windows.Forms.Button
        Me.btnTransportistas = New System.Windows.Forms.Button
        Me.txtNTransportista = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbTransportista = New System.Windows.Forms.Label
        Me.Grid = New System.Windows.Forms.DataGridView
        Me.cbTipo = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolStrip1.SuspendLayout()
        Me.gbTransportista.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripButton2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(982, 25)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(23, 22)
        Me.btnCerrar.ToolTipText = "Cerrar Ventana"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.ToolTipText = "Guardar (F4)"
        '
        'gbTransportista
        '
        Me.gbTransportista.Controls.Add(Me.cbTipo)
        Me.gbTransportista.Controls.Add(Me.Label1)
        Me.gbTransportista.Controls.Add(Me.btnBuscarTransportista)
        Me.gbTransportista.Controls.Add(Me.btnTransportistas)
        Me.gbTransportista.Controls.Add(Me.txtNTransportista)
        Me.gbTransportista.Controls.Add(Me.Label8)
        Me.gbTransportista.Controls.Add(Me.lbTransportista)
        Me.gbTransportista.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbTransportista.Location = New System.Drawing.Point(0, 25)
        Me.gbTransportista.Name = "gbTransportista"
        Me.gbTransportista.Size = New System.Drawing.Size(982, 75)
        Me.gbTransportista.TabIndex = 3
        Me.gbTransportista.TabStop = False
        '
        'btnBuscarTransportista
        '
        Me.btnBuscarTransportista.BackColor = System.Drawing.Color.White
        Me.btnBuscarTransportista.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarTransportista.Image = CType(resources.GetObject("btnBuscarTransportista.Image"), System.Drawing.Image)
        Me.btnBuscarTransportista.Location = New System.Drawing.Point(909, 16)
        Me.btnBuscarTransportista.Name = "btnBuscarTransportista"
        Me.btnBuscarTransportista.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarTransportista.TabIndex = 163
        Me.btnBuscarTransportista.UseVisualStyleBackColor = False
        '
        'btnTransportistas
        '
        Me.btnTransportistas.BackColor = System.Drawing.Color.White
        Me.btnTransportistas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTransportistas.Image = CType(resources.GetObject("btnTransportistas.Image"), System.Drawing.Image)
        Me.btnTransportistas.Location = New System.Drawing.Point(942, 16)
        Me.btnTransportistas.Name = "btnTransportistas"
        Me.btnTransportistas.Size = New System.Drawing.Size(27, 21)
        Me.btnTransportistas.TabIndex = 162
        Me.btnTransportistas.TabStop = False
        Me.btnTransportistas.UseVisualStyleBackColor = False
        '
        'txtNTransportista
        '
        Me.txtNTransportista.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNTransportista.Location = New System.Drawing.Point(115, 17)
        Me.txtNTransportista.MaxLength = 5
        Me.txtNTransportista.Name = "txtNTransportista"
        Me.txtNTransportista.Size = New System.Drawing.Size(28, 21)
        Me.txtNTransportista.TabIndex = 159
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(15, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 15)
        Me.Label8.TabIndex = 161
        Me.Label8.Text = "Transportista :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTransportista
        '
        Me.lbTransportista.BackColor = System.Drawing.SystemColors.Info
        Me.lbTransportista.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTransportista.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTransportista.Location = New System.Drawing.Point(149, 17)
        Me.lbTransportista.Name = "lbTransportista"
        Me.lbTransportista.Size = New System.Drawing.Size(754, 21)
        Me.lbTransportista.TabIndex = 160
        Me.lbTransportista.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AllowUserToResizeColumns = False
        Me.Grid.AllowUserToResizeRows = False
        Me.Grid.ColumnHeadersHeight = 21
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(0, 100)
        Me.Grid.Name = "Grid"
        Me.Grid.RowHeadersVisible = False
        Me.Grid.RowHeadersWidth = 43
        Me.Grid.Size = New System.Drawing.Size(982, 556)
        Me.Grid.TabIndex = 8
        '
        'cbTipo
        '
        Me.cbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipo.FormattingEnabled = True
        Me.cbTipo.Items.AddRange(New Object() {"Fijo", "Proporcional"})
        Me.cbTipo.Location = New System.Drawing.Point(115, 48)
        Me.cbTipo.Name = "cbTipo"
        Me.cbTipo.Size = New System.Drawing.Size(53, 21)
        Me.cbTipo.TabIndex = 165
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 15)
        Me.Label1.TabIndex = 164
        Me.Label1.Text = "Tipo de Bulto :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dlgTarifasTrans
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(982, 656)
        Me.ControlBox = False
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.gbTransportista)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "dlgTarifasTrans"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Tarifas"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.gbTransportista.ResumeLayout(False)
        Me.gbTransportista.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents gbTransportista As System.Windows.Forms.GroupBox
    Friend WithEvents btnBuscarTransportista As System.Windows.Forms.Button
    Friend WithEvents btnTransportistas As System.Windows.Forms.Button
    Friend WithEvents txtNTransportista As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbTransportista As System.Windows.Forms.Label
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents cbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
