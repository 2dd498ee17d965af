<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgAbrirTipo
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Validar As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolBarButton
    Friend WithEvents Datos As System.Windows.Forms.GroupBox
    Friend WithEvents OpcionNom As System.Windows.Forms.RadioButton
    Friend WithEvents OpcionNum As System.Windows.Forms.RadioButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents Tabla1 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents BarraBuscarCli As System.Windows.Forms.ToolBar
    Friend WithEvents Tabla As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgAbrirTipo))
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.Validar = New System.Windows.Forms.ToolBarButton
        Me.btnCerrar = New System.Windows.Forms.ToolBarButton
        Me.Datos = New System.Windows.Forms.GroupBox
        Me.OpcionNom = New System.Windows.Forms.RadioButton
        Me.OpcionNum = New System.Windows.Forms.RadioButton
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtNombre = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtCodigo = New System.Windows.Forms.TextBox
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.Tabla1 = New System.Windows.Forms.GroupBox
        Me.Tabla = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
        Me.BarraBuscarCli = New System.Windows.Forms.ToolBar
        Me.Datos.SuspendLayout()
        Me.Tabla1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Name = "ToolBarButton1"
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'Validar
        '
        Me.Validar.ImageIndex = 14
        Me.Validar.Name = "Validar"
        Me.Validar.ToolTipText = "Abre el Tipo seleccionado y cierra la ventana (F4)"
        '
        'btnCerrar
        '
        Me.btnCerrar.ImageIndex = 0
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.ToolTipText = "Cierra la ventana actual (ESC)"
        '
        'Datos
        '
        Me.Datos.Controls.Add(Me.OpcionNom)
        Me.Datos.Controls.Add(Me.OpcionNum)
        Me.Datos.Controls.Add(Me.Label19)
        Me.Datos.Controls.Add(Me.txtNombre)
        Me.Datos.Controls.Add(Me.Label18)
        Me.Datos.Controls.Add(Me.txtCodigo)
        Me.Datos.Dock = System.Windows.Forms.DockStyle.Top
        Me.Datos.Location = New System.Drawing.Point(0, 28)
        Me.Datos.Name = "Datos"
        Me.Datos.Size = New System.Drawing.Size(700, 79)
        Me.Datos.TabIndex = 1
        Me.Datos.TabStop = False
        '
        'OpcionNom
        '
        Me.OpcionNom.Location = New System.Drawing.Point(513, 48)
        Me.OpcionNom.Name = "OpcionNom"
        Me.OpcionNom.Size = New System.Drawing.Size(183, 18)
        Me.OpcionNom.TabIndex = 5
        Me.OpcionNom.Text = "Ordenar por Nombre (F3)"
        '
        'OpcionNum
        '
        Me.OpcionNum.Location = New System.Drawing.Point(513, 24)
        Me.OpcionNum.Name = "OpcionNum"
        Me.OpcionNum.Size = New System.Drawing.Size(183, 18)
        Me.OpcionNum.TabIndex = 2
        Me.OpcionNum.TabStop = True
        Me.OpcionNum.Text = "Ordenar por Código (F2)"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(6, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(98, 15)
        Me.Label19.TabIndex = 98
        Me.Label19.Text = "Nombre Tipo:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNombre
        '
        Me.txtNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Location = New System.Drawing.Point(109, 21)
        Me.txtNombre.MaxLength = 100
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(383, 21)
        Me.txtNombre.TabIndex = 0
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(23, 48)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(81, 15)
        Me.Label18.TabIndex = 91
        Me.Label18.Text = "Código Tipo:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCodigo
        '
        Me.txtCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(109, 45)
        Me.txtCodigo.MaxLength = 6
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(90, 21)
        Me.txtCodigo.TabIndex = 1
        '
        'Imagenes
        '
        Me.Imagenes.ImageStream = CType(resources.GetObject("Imagenes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Imagenes.TransparentColor = System.Drawing.Color.Transparent
        Me.Imagenes.Images.SetKeyName(0, "")
        Me.Imagenes.Images.SetKeyName(1, "")
        Me.Imagenes.Images.SetKeyName(2, "")
        Me.Imagenes.Images.SetKeyName(3, "")
        Me.Imagenes.Images.SetKeyName(4, "")
        Me.Imagenes.Images.SetKeyName(5, "")
        Me.Imagenes.Images.SetKeyName(6, "")
        Me.Imagenes.Images.SetKeyName(7, "")
        Me.Imagenes.Images.SetKeyName(8, "")
        Me.Imagenes.Images.SetKeyName(9, "")
        Me.Imagenes.Images.SetKeyName(10, "")
        Me.Imagenes.Images.SetKeyName(11, "")
        Me.Imagenes.Images.SetKeyName(12, "")
        Me.Imagenes.Images.SetKeyName(13, "")
        Me.Imagenes.Images.SetKeyName(14, "")
        '
        'Tabla1
        '
        Me.Tabla1.Controls.Add(Me.Tabla)
        Me.Tabla1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla1.Location = New System.Drawing.Point(0, 107)
        Me.Tabla1.Name = "Tabla1"
        Me.Tabla1.Size = New System.Drawing.Size(700, 315)
        Me.Tabla1.TabIndex = 2
        Me.Tabla1.TabStop = False
        Me.Tabla1.Text = "Tabla de Tipos de Etiquetas"
        '
        'Tabla
        '
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.Tabla.FullRowSelect = True
        Me.Tabla.Location = New System.Drawing.Point(7, 13)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(681, 297)
        Me.Tabla.TabIndex = 0
        Me.Tabla.UseCompatibleStateImageBehavior = False
        Me.Tabla.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Código"
        Me.ColumnHeader1.Width = 150
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Nombre"
        Me.ColumnHeader2.Width = 511
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.Name = "ToolBarButton4"
        Me.ToolBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'BarraBuscarCli
        '
        Me.BarraBuscarCli.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton4, Me.btnCerrar, Me.ToolBarButton1, Me.Validar})
        Me.BarraBuscarCli.ButtonSize = New System.Drawing.Size(24, 24)
        Me.BarraBuscarCli.DropDownArrows = True
        Me.BarraBuscarCli.ImageList = Me.Imagenes
        Me.BarraBuscarCli.Location = New System.Drawing.Point(0, 0)
        Me.BarraBuscarCli.Name = "BarraBuscarCli"
        Me.BarraBuscarCli.ShowToolTips = True
        Me.BarraBuscarCli.Size = New System.Drawing.Size(700, 28)
        Me.BarraBuscarCli.TabIndex = 0
        '
        'dlgAbrirTipo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(700, 422)
        Me.ControlBox = False
        Me.Controls.Add(Me.Tabla1)
        Me.Controls.Add(Me.Datos)
        Me.Controls.Add(Me.BarraBuscarCli)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgAbrirTipo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Abrir tipo de etiqueta"
        Me.Datos.ResumeLayout(False)
        Me.Datos.PerformLayout()
        Me.Tabla1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
