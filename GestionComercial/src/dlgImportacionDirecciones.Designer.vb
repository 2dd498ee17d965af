<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgImportacionDirecciones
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgImportacionDirecciones))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.chTodos = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TablaOrigen = New System.Windows.Forms.ListView()
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.barra = New System.Windows.Forms.ProgressBar()
        Me.btnTraspasar = New System.Windows.Forms.Button()
        Me.btnAbrir = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtRuta = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.AbrirDirectorio = New System.Windows.Forms.FolderBrowserDialog()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(786, 25)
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
        Me.chTodos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chTodos.Location = New System.Drawing.Point(10, 82)
        Me.chTodos.Name = "chTodos"
        Me.chTodos.Size = New System.Drawing.Size(145, 17)
        Me.chTodos.TabIndex = 153
        Me.chTodos.Text = "Seleccionar Todos"
        Me.chTodos.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(321, 79)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(148, 16)
        Me.Label1.TabIndex = 149
        Me.Label1.Text = "DATOS A IMPORTAR"
        '
        'TablaOrigen
        '
        Me.TablaOrigen.AllowColumnReorder = True
        Me.TablaOrigen.CheckBoxes = True
        Me.TablaOrigen.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader4, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.TablaOrigen.FullRowSelect = True
        Me.TablaOrigen.GridLines = True
        Me.TablaOrigen.Location = New System.Drawing.Point(10, 105)
        Me.TablaOrigen.Name = "TablaOrigen"
        Me.TablaOrigen.Size = New System.Drawing.Size(766, 461)
        Me.TablaOrigen.SmallImageList = Me.Imagenes
        Me.TablaOrigen.TabIndex = 147
        Me.TablaOrigen.UseCompatibleStateImageBehavior = False
        Me.TablaOrigen.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "Cod. Cliente"
        Me.ColumnHeader28.Width = 95
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "Nombre Comercial"
        Me.ColumnHeader29.Width = 150
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Dirección "
        Me.ColumnHeader4.Width = 130
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Poblacion"
        Me.ColumnHeader6.Width = 100
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Provincia"
        Me.ColumnHeader7.Width = 100
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "C. Postal"
        Me.ColumnHeader8.Width = 70
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Telefono"
        Me.ColumnHeader9.Width = 70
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
        Me.barra.Location = New System.Drawing.Point(10, 572)
        Me.barra.Name = "barra"
        Me.barra.Size = New System.Drawing.Size(766, 24)
        Me.barra.TabIndex = 146
        '
        'btnTraspasar
        '
        Me.btnTraspasar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTraspasar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnTraspasar.ImageIndex = 29
        Me.btnTraspasar.ImageList = Me.Imagenes
        Me.btnTraspasar.Location = New System.Drawing.Point(659, 76)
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
        Me.btnAbrir.Location = New System.Drawing.Point(754, 39)
        Me.btnAbrir.Name = "btnAbrir"
        Me.btnAbrir.Size = New System.Drawing.Size(22, 22)
        Me.btnAbrir.TabIndex = 157
        Me.ToolTip1.SetToolTip(Me.btnAbrir, "Abrir BBDD")
        Me.btnAbrir.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 30)
        Me.Label3.TabIndex = 156
        Me.Label3.Text = "Ruta de la base de datos :"
        '
        'txtRuta
        '
        Me.txtRuta.Location = New System.Drawing.Point(126, 39)
        Me.txtRuta.Name = "txtRuta"
        Me.txtRuta.Size = New System.Drawing.Size(622, 21)
        Me.txtRuta.TabIndex = 155
        '
        'AbrirDirectorio
        '
        Me.AbrirDirectorio.SelectedPath = "C:\GrupoSP\COE07R01"
        '
        'dlgImportacionDirecciones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(786, 603)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnAbrir)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtRuta)
        Me.Controls.Add(Me.btnTraspasar)
        Me.Controls.Add(Me.chTodos)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TablaOrigen)
        Me.Controls.Add(Me.barra)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "dlgImportacionDirecciones"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Importación Direcciones Cliente"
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
    Friend WithEvents TablaOrigen As System.Windows.Forms.ListView
    Friend WithEvents barra As System.Windows.Forms.ProgressBar
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents btnTraspasar As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader28 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader29 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnAbrir As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtRuta As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents AbrirDirectorio As FolderBrowserDialog
End Class
