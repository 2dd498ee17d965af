<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgAñadirImagen
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgAñadirImagen))
        Me.Abrir = New System.Windows.Forms.OpenFileDialog
        Me.txtSeccion = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPie = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnAbrir = New System.Windows.Forms.Button
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.txtArchivo = New System.Windows.Forms.TextBox
        Me.vista = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.chImagenPrincipal = New System.Windows.Forms.CheckBox
        Me.cbImpresion = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        CType(Me.vista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Abrir
        '
        Me.Abrir.Filter = "Archivos jpg|*.jpg|Archivos Gif|*.gif|Archivos Tiff|*.tiff;*.tif;*.TIF;*.TIFF"
        '
        'txtSeccion
        '
        Me.txtSeccion.Location = New System.Drawing.Point(104, 12)
        Me.txtSeccion.Name = "txtSeccion"
        Me.txtSeccion.Size = New System.Drawing.Size(244, 21)
        Me.txtSeccion.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(47, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Seccion"
        '
        'txtPie
        '
        Me.txtPie.Location = New System.Drawing.Point(104, 39)
        Me.txtPie.Name = "txtPie"
        Me.txtPie.Size = New System.Drawing.Size(511, 21)
        Me.txtPie.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Pie de imagen"
        '
        'btnAbrir
        '
        Me.btnAbrir.Location = New System.Drawing.Point(13, 66)
        Me.btnAbrir.Name = "btnAbrir"
        Me.btnAbrir.Size = New System.Drawing.Size(118, 23)
        Me.btnAbrir.TabIndex = 25
        Me.btnAbrir.Text = "Abrir Imagen"
        Me.btnAbrir.UseVisualStyleBackColor = True
        '
        'btnAceptar
        '
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(536, 394)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 178
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(445, 394)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 179
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtArchivo
        '
        Me.txtArchivo.Location = New System.Drawing.Point(135, 68)
        Me.txtArchivo.Name = "txtArchivo"
        Me.txtArchivo.ReadOnly = True
        Me.txtArchivo.Size = New System.Drawing.Size(480, 21)
        Me.txtArchivo.TabIndex = 180
        '
        'vista
        '
        Me.vista.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.vista.Image = CType(resources.GetObject("vista.Image"), System.Drawing.Image)
        Me.vista.Location = New System.Drawing.Point(17, 115)
        Me.vista.Name = "vista"
        Me.vista.Size = New System.Drawing.Size(400, 300)
        Me.vista.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.vista.TabIndex = 181
        Me.vista.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 13)
        Me.Label3.TabIndex = 182
        Me.Label3.Text = "Vista Previa :"
        '
        'chImagenPrincipal
        '
        Me.chImagenPrincipal.AutoSize = True
        Me.chImagenPrincipal.Location = New System.Drawing.Point(460, 115)
        Me.chImagenPrincipal.Name = "chImagenPrincipal"
        Me.chImagenPrincipal.Size = New System.Drawing.Size(122, 17)
        Me.chImagenPrincipal.TabIndex = 232
        Me.chImagenPrincipal.Text = "Imagen principal"
        Me.chImagenPrincipal.UseVisualStyleBackColor = True
        '
        'cbImpresion
        '
        Me.cbImpresion.FormattingEnabled = True
        Me.cbImpresion.Items.AddRange(New Object() {"<NINGUNO>", "1 - Campo 1", "2 - Campo 2", "3 - Campo 3", "4 - Campo 4", "5 - Campo 5", "6 - Campo 6", "7 - Campo 7", "8 - Campo 8", "9 - Campo 9", "10 - Campo 10"})
        Me.cbImpresion.Location = New System.Drawing.Point(437, 156)
        Me.cbImpresion.Name = "cbImpresion"
        Me.cbImpresion.Size = New System.Drawing.Size(178, 21)
        Me.cbImpresion.TabIndex = 233
        Me.cbImpresion.Text = "<NINGUNO>"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(434, 140)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 13)
        Me.Label4.TabIndex = 234
        Me.Label4.Text = "Nº Impresión:"
        '
        'dlgAñadirImagen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(633, 427)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cbImpresion)
        Me.Controls.Add(Me.chImagenPrincipal)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.vista)
        Me.Controls.Add(Me.txtArchivo)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAbrir)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPie)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtSeccion)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgAñadirImagen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Añadir Imagen"
        CType(Me.vista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Abrir As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtSeccion As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPie As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnAbrir As System.Windows.Forms.Button
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents txtArchivo As System.Windows.Forms.TextBox
    Friend WithEvents vista As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chImagenPrincipal As System.Windows.Forms.CheckBox
    Friend WithEvents cbImpresion As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
