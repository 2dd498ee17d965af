<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgImportacionEAN2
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgImportacionEAN2))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.chTodos = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lista = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.barra = New System.Windows.Forms.ProgressBar()
        Me.btnTraspasar = New System.Windows.Forms.Button()
        Me.btnAbrir = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtRuta = New System.Windows.Forms.TextBox()
        Me.Abrir = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(784, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(23, 22)
        Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'chTodos
        '
        Me.chTodos.AutoSize = True
        Me.chTodos.Location = New System.Drawing.Point(5, 102)
        Me.chTodos.Name = "chTodos"
        Me.chTodos.Size = New System.Drawing.Size(130, 17)
        Me.chTodos.TabIndex = 153
        Me.chTodos.Text = "Seleccionar Todos"
        Me.chTodos.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(239, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(148, 16)
        Me.Label1.TabIndex = 149
        Me.Label1.Text = "DATOS A IMPORTAR"
        '
        'Lista
        '
        Me.Lista.CheckBoxes = True
        Me.Lista.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.Lista.FullRowSelect = True
        Me.Lista.GridLines = True
        Me.Lista.Location = New System.Drawing.Point(5, 125)
        Me.Lista.Name = "Lista"
        Me.Lista.Size = New System.Drawing.Size(775, 461)
        Me.Lista.SmallImageList = Me.Imagenes
        Me.Lista.TabIndex = 147
        Me.Lista.UseCompatibleStateImageBehavior = False
        Me.Lista.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ">"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Ref."
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Talla"
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Color"
        Me.ColumnHeader4.Width = 110
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "EAN"
        Me.ColumnHeader5.Width = 200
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
        Me.Imagenes.Images.SetKeyName(15, "")
        Me.Imagenes.Images.SetKeyName(16, "")
        Me.Imagenes.Images.SetKeyName(17, "")
        Me.Imagenes.Images.SetKeyName(18, "icon_add_16x16.gif")
        Me.Imagenes.Images.SetKeyName(19, "remove.gif")
        Me.Imagenes.Images.SetKeyName(20, "right-arrow.gif")
        Me.Imagenes.Images.SetKeyName(21, "left-arrow.GIF")
        Me.Imagenes.Images.SetKeyName(22, "botonPrevisualizar.gif")
        Me.Imagenes.Images.SetKeyName(23, "BALLG07A.ICO")
        Me.Imagenes.Images.SetKeyName(24, "calendario2.gif")
        Me.Imagenes.Images.SetKeyName(25, "ical48.png")
        Me.Imagenes.Images.SetKeyName(26, "question.gif")
        Me.Imagenes.Images.SetKeyName(27, "right.gif")
        Me.Imagenes.Images.SetKeyName(28, "blue.right.arrow.GIF")
        Me.Imagenes.Images.SetKeyName(29, "right-arrow.gif")
        Me.Imagenes.Images.SetKeyName(30, "ok5.gif")
        Me.Imagenes.Images.SetKeyName(31, "red-error.gif")
        Me.Imagenes.Images.SetKeyName(32, "correct.gif")
        '
        'barra
        '
        Me.barra.Location = New System.Drawing.Point(4, 592)
        Me.barra.Name = "barra"
        Me.barra.Size = New System.Drawing.Size(650, 24)
        Me.barra.TabIndex = 146
        '
        'btnTraspasar
        '
        Me.btnTraspasar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTraspasar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnTraspasar.ImageIndex = 29
        Me.btnTraspasar.ImageList = Me.Imagenes
        Me.btnTraspasar.Location = New System.Drawing.Point(514, 96)
        Me.btnTraspasar.Name = "btnTraspasar"
        Me.btnTraspasar.Size = New System.Drawing.Size(117, 23)
        Me.btnTraspasar.TabIndex = 154
        Me.btnTraspasar.Text = "Importar"
        Me.btnTraspasar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTraspasar.UseVisualStyleBackColor = True
        '
        'btnAbrir
        '
        Me.btnAbrir.Image = CType(resources.GetObject("btnAbrir.Image"), System.Drawing.Image)
        Me.btnAbrir.Location = New System.Drawing.Point(613, 59)
        Me.btnAbrir.Name = "btnAbrir"
        Me.btnAbrir.Size = New System.Drawing.Size(25, 22)
        Me.btnAbrir.TabIndex = 157
        Me.ToolTip1.SetToolTip(Me.btnAbrir, "Abrir BBDD")
        Me.btnAbrir.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(118, 13)
        Me.Label3.TabIndex = 156
        Me.Label3.Text = "Ruta del fichero :"
        '
        'txtRuta
        '
        Me.txtRuta.Location = New System.Drawing.Point(9, 59)
        Me.txtRuta.Name = "txtRuta"
        Me.txtRuta.Size = New System.Drawing.Size(598, 21)
        Me.txtRuta.TabIndex = 155
        '
        'Abrir
        '
        Me.Abrir.FileName = "Facturas"
        Me.Abrir.Filter = "Archivos Excel|*.csv"
        '
        'dlgImportacionEAN2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(784, 619)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnAbrir)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtRuta)
        Me.Controls.Add(Me.btnTraspasar)
        Me.Controls.Add(Me.chTodos)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lista)
        Me.Controls.Add(Me.barra)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "dlgImportacionEAN"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Importación de Códigos EAN"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents chTodos As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lista As System.Windows.Forms.ListView
    Friend WithEvents barra As System.Windows.Forms.ProgressBar
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents btnTraspasar As System.Windows.Forms.Button
    Friend WithEvents btnAbrir As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtRuta As System.Windows.Forms.TextBox
    Friend WithEvents Abrir As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
End Class
