<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgAñadirColoresMP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgAñadirColoresMP))
        Me.gbColores = New System.Windows.Forms.GroupBox()
        Me.btnSeleccionarTodas = New System.Windows.Forms.Button()
        Me.lstColores = New System.Windows.Forms.ListView()
        Me.cColor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cColorIngles = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.gbColores.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbColores
        '
        Me.gbColores.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbColores.Controls.Add(Me.btnSeleccionarTodas)
        Me.gbColores.Controls.Add(Me.lstColores)
        Me.gbColores.Location = New System.Drawing.Point(12, 12)
        Me.gbColores.Name = "gbColores"
        Me.gbColores.Size = New System.Drawing.Size(353, 460)
        Me.gbColores.TabIndex = 0
        Me.gbColores.TabStop = False
        '
        'btnSeleccionarTodas
        '
        Me.btnSeleccionarTodas.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnSeleccionarTodas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeleccionarTodas.Image = CType(resources.GetObject("btnSeleccionarTodas.Image"), System.Drawing.Image)
        Me.btnSeleccionarTodas.Location = New System.Drawing.Point(320, 19)
        Me.btnSeleccionarTodas.Name = "btnSeleccionarTodas"
        Me.btnSeleccionarTodas.Size = New System.Drawing.Size(27, 27)
        Me.btnSeleccionarTodas.TabIndex = 212
        Me.btnSeleccionarTodas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnSeleccionarTodas, "Seleccionar Todos")
        '
        'lstColores
        '
        Me.lstColores.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstColores.CheckBoxes = True
        Me.lstColores.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cColor, Me.cColorIngles})
        Me.lstColores.FullRowSelect = True
        Me.lstColores.GridLines = True
        Me.lstColores.Location = New System.Drawing.Point(6, 19)
        Me.lstColores.Name = "lstColores"
        Me.lstColores.Size = New System.Drawing.Size(308, 435)
        Me.lstColores.TabIndex = 211
        Me.lstColores.UseCompatibleStateImageBehavior = False
        Me.lstColores.View = System.Windows.Forms.View.Details
        '
        'cColor
        '
        Me.cColor.Text = "Color"
        Me.cColor.Width = 150
        '
        'cColorIngles
        '
        Me.cColorIngles.Text = "Color Inglés"
        Me.cColorIngles.Width = 130
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(96, 478)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(89, 27)
        Me.btnAceptar.TabIndex = 5
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(191, 478)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(89, 27)
        Me.btnCancelar.TabIndex = 6
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dlgAñadirColoresMP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(377, 517)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.gbColores)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgAñadirColores"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Colores del Artículo"
        Me.gbColores.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbColores As System.Windows.Forms.GroupBox
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents lstColores As System.Windows.Forms.ListView
    Friend WithEvents cColor As System.Windows.Forms.ColumnHeader
    Friend WithEvents cColorIngles As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSeleccionarTodas As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
