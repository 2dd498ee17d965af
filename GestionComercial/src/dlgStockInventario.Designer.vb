<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgStockInventario
    Inherits System.Windows.Forms.Form

    'Form 替代 Dispose 以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.mainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.btnSalir = New System.Windows.Forms.Button
        Me.btnAlbaranesEntrada = New System.Windows.Forms.Button
        Me.btnNuevo = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnSalir
        '
        Me.btnSalir.BackColor = System.Drawing.Color.White
        Me.btnSalir.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnSalir.Location = New System.Drawing.Point(17, 130)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(201, 36)
        Me.btnSalir.TabIndex = 10
        Me.btnSalir.Text = "[S] - Cancelar"
        Me.btnSalir.UseVisualStyleBackColor = False
        '
        'btnAlbaranesEntrada
        '
        Me.btnAlbaranesEntrada.BackColor = System.Drawing.Color.White
        Me.btnAlbaranesEntrada.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnAlbaranesEntrada.Location = New System.Drawing.Point(17, 73)
        Me.btnAlbaranesEntrada.Name = "btnAlbaranesEntrada"
        Me.btnAlbaranesEntrada.Size = New System.Drawing.Size(201, 35)
        Me.btnAlbaranesEntrada.TabIndex = 9
        Me.btnAlbaranesEntrada.Text = "[2] - Inventario"
        Me.btnAlbaranesEntrada.UseVisualStyleBackColor = False
        '
        'btnNuevo
        '
        Me.btnNuevo.BackColor = System.Drawing.Color.White
        Me.btnNuevo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnNuevo.Location = New System.Drawing.Point(19, 32)
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(201, 35)
        Me.btnNuevo.TabIndex = 8
        Me.btnNuevo.Text = "[1] - Consultar Stock Articulo"
        Me.btnNuevo.UseVisualStyleBackColor = False
        Me.btnNuevo.Visible = False
        '
        'dlgStockInventario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(232, 266)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.btnAlbaranesEntrada)
        Me.Controls.Add(Me.btnNuevo)
        Me.KeyPreview = True
        Me.Name = "dlgStockInventario"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "GESTIÓN COMERCIAL"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Private mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents btnSalir As System.Windows.Forms.Button
    Friend WithEvents btnAlbaranesEntrada As System.Windows.Forms.Button
    Friend WithEvents btnNuevo As System.Windows.Forms.Button
End Class
