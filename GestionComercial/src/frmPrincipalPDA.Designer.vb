<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrincipalPDA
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrincipalPDA))
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.Botones = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.BarraMenu = New System.Windows.Forms.ToolStrip()
        Me.btnSalir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnCambioUsuario = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.EventLog1 = New System.Diagnostics.EventLog()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.BarraEstado = New System.Windows.Forms.StatusStrip()
        Me.lbOperario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ImagenesGruposMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.Botones.SuspendLayout()
        Me.BarraMenu.SuspendLayout()
        CType(Me.EventLog1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BarraEstado.SuspendLayout()
        Me.SuspendLayout()
        '
        'Imagenes
        '
        Me.Imagenes.ImageStream = CType(resources.GetObject("Imagenes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Imagenes.TransparentColor = System.Drawing.Color.Transparent
        Me.Imagenes.Images.SetKeyName(0, "play16.png")
        Me.Imagenes.Images.SetKeyName(1, "StopHS.png")
        Me.Imagenes.Images.SetKeyName(2, "bullet_green.png")
        Me.Imagenes.Images.SetKeyName(3, "Copia de StopHS.png")
        Me.Imagenes.Images.SetKeyName(4, "Alert 06.ico")
        '
        'Botones
        '
        Me.Botones.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Botones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Botones.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Botones.GripMargin = New System.Windows.Forms.Padding(0)
        Me.Botones.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Botones.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.Botones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2})
        Me.Botones.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.Botones.Location = New System.Drawing.Point(0, 25)
        Me.Botones.Name = "Botones"
        Me.Botones.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Botones.Size = New System.Drawing.Size(232, 219)
        Me.Botones.Stretch = True
        Me.Botones.TabIndex = 4
        Me.Botones.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.AutoSize = False
        Me.ToolStripButton1.BackColor = System.Drawing.Color.Orange
        Me.ToolStripButton1.ForeColor = System.Drawing.Color.Navy
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(227, 28)
        Me.ToolStripButton1.Text = "Datos Generales"
        Me.ToolStripButton1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.ForeColor = System.Drawing.Color.Navy
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(230, 28)
        Me.ToolStripButton2.Text = "Articulos"
        '
        'BarraMenu
        '
        Me.BarraMenu.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.BarraMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSalir, Me.ToolStripSeparator2, Me.btnCambioUsuario, Me.ToolStripButton3})
        Me.BarraMenu.Location = New System.Drawing.Point(0, 0)
        Me.BarraMenu.Name = "BarraMenu"
        Me.BarraMenu.Size = New System.Drawing.Size(232, 25)
        Me.BarraMenu.TabIndex = 17
        Me.BarraMenu.Text = "toolStrip1"
        '
        'btnSalir
        '
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(47, 22)
        Me.btnSalir.Text = "Salir"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator2.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical90
        '
        'btnCambioUsuario
        '
        Me.btnCambioUsuario.Image = CType(resources.GetObject("btnCambioUsuario.Image"), System.Drawing.Image)
        Me.btnCambioUsuario.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCambioUsuario.Name = "btnCambioUsuario"
        Me.btnCambioUsuario.Size = New System.Drawing.Size(105, 22)
        Me.btnCambioUsuario.Text = "Cambiar Usuario"
        Me.btnCambioUsuario.ToolTipText = "Cambio de Usuario"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "ToolStripButton3"
        Me.ToolStripButton3.Visible = False
        '
        'EventLog1
        '
        Me.EventLog1.SynchronizingObject = Me
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Navy
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(128, 17)
        Me.ToolStripStatusLabel1.Text = "GESTIÓN COMERCIAL"
        '
        'BarraEstado
        '
        Me.BarraEstado.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.BarraEstado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarraEstado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lbOperario})
        Me.BarraEstado.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.BarraEstado.Location = New System.Drawing.Point(0, 244)
        Me.BarraEstado.Name = "BarraEstado"
        Me.BarraEstado.Padding = New System.Windows.Forms.Padding(1, 0, 16, 0)
        Me.BarraEstado.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.BarraEstado.Size = New System.Drawing.Size(232, 22)
        Me.BarraEstado.TabIndex = 18
        Me.BarraEstado.Text = "StatusStrip1"
        '
        'lbOperario
        '
        Me.lbOperario.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOperario.Name = "lbOperario"
        Me.lbOperario.Size = New System.Drawing.Size(0, 17)
        '
        'ImagenesGruposMenu
        '
        Me.ImagenesGruposMenu.ImageStream = CType(resources.GetObject("ImagenesGruposMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImagenesGruposMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.ImagenesGruposMenu.Images.SetKeyName(0, "Other 67.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(1, "Folder 068.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(2, "P&F 20.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(3, "CP 30.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(4, "Folder 064.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(5, "Folder 020.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(6, "Tray 12.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(7, "Tray 36.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(8, "Tray 37.ico")
        Me.ImagenesGruposMenu.Images.SetKeyName(9, "money_euro.png")
        Me.ImagenesGruposMenu.Images.SetKeyName(10, "table_edit.png")
        Me.ImagenesGruposMenu.Images.SetKeyName(11, "clipboard_en.png")
        Me.ImagenesGruposMenu.Images.SetKeyName(12, "cart.png")
        Me.ImagenesGruposMenu.Images.SetKeyName(13, "cart_go.png")
        Me.ImagenesGruposMenu.Images.SetKeyName(14, "vcard_edit.png")
        Me.ImagenesGruposMenu.Images.SetKeyName(15, "page_white_go.png")
        Me.ImagenesGruposMenu.Images.SetKeyName(16, "arrow_refresh.png")
        '
        'frmPrincipalPDA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(232, 266)
        Me.Controls.Add(Me.Botones)
        Me.Controls.Add(Me.BarraEstado)
        Me.Controls.Add(Me.BarraMenu)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmPrincipalPDA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestión Comercial"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Botones.ResumeLayout(False)
        Me.Botones.PerformLayout()
        Me.BarraMenu.ResumeLayout(False)
        Me.BarraMenu.PerformLayout()
        CType(Me.EventLog1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BarraEstado.ResumeLayout(False)
        Me.BarraEstado.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Private WithEvents BarraMenu As System.Windows.Forms.ToolStrip
    Friend WithEvents btnSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnCambioUsuario As System.Windows.Forms.ToolStripButton
    Friend WithEvents EventLog1 As System.Diagnostics.EventLog
    Friend WithEvents BarraEstado As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbOperario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Botones As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ImagenesGruposMenu As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
End Class
