<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dlgInicio
    Inherits System.Windows.Forms.Form

    Public ExportacionFichero As Boolean
    Public nombreBBDD As String
    Public PrefijoTablas As String

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgInicio))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.MySQLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SQLServerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnArticulos = New System.Windows.Forms.Button()
        Me.btnActualizaStock = New System.Windows.Forms.Button()
        Me.btnImportarVentas = New System.Windows.Forms.Button()
        Me.BarraProg = New System.Windows.Forms.ProgressBar()
        Me.AbrirCarpeta = New System.Windows.Forms.FolderBrowserDialog()
        Me.btnExaminar = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbFecha = New System.Windows.Forms.Label()
        Me.lbEstado = New System.Windows.Forms.Label()
        Me.lblRuta = New System.Windows.Forms.TextBox()
        Me.Guardar = New System.Windows.Forms.SaveFileDialog()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ckExportarImagenes = New System.Windows.Forms.CheckBox()
        Me.rbTodasImagenes = New System.Windows.Forms.RadioButton()
        Me.rbImagenesNuevas = New System.Windows.Forms.RadioButton()
        Me.rbImagenesNuevasYModificadas = New System.Windows.Forms.RadioButton()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.ToolStripButton2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(629, 38)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(43, 35)
        Me.btnCerrar.Text = "Cerrar"
        Me.btnCerrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 38)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MySQLToolStripMenuItem, Me.SQLServerToolStripMenuItem})
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(114, 35)
        Me.ToolStripButton2.Text = "Conexiones BBDD"
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'MySQLToolStripMenuItem
        '
        Me.MySQLToolStripMenuItem.Name = "MySQLToolStripMenuItem"
        Me.MySQLToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.MySQLToolStripMenuItem.Text = "MySQL"
        '
        'SQLServerToolStripMenuItem
        '
        Me.SQLServerToolStripMenuItem.Name = "SQLServerToolStripMenuItem"
        Me.SQLServerToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.SQLServerToolStripMenuItem.Text = "SQL Server"
        '
        'btnArticulos
        '
        Me.btnArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArticulos.Image = CType(resources.GetObject("btnArticulos.Image"), System.Drawing.Image)
        Me.btnArticulos.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnArticulos.Location = New System.Drawing.Point(18, 93)
        Me.btnArticulos.Name = "btnArticulos"
        Me.btnArticulos.Size = New System.Drawing.Size(170, 61)
        Me.btnArticulos.TabIndex = 4
        Me.btnArticulos.Text = "EXPORTAR ARTICULOS"
        Me.btnArticulos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnArticulos.UseVisualStyleBackColor = True
        '
        'btnActualizaStock
        '
        Me.btnActualizaStock.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActualizaStock.Image = CType(resources.GetObject("btnActualizaStock.Image"), System.Drawing.Image)
        Me.btnActualizaStock.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnActualizaStock.Location = New System.Drawing.Point(225, 93)
        Me.btnActualizaStock.Name = "btnActualizaStock"
        Me.btnActualizaStock.Size = New System.Drawing.Size(177, 61)
        Me.btnActualizaStock.TabIndex = 5
        Me.btnActualizaStock.Text = "ACTUALIZAR STOCK WEB"
        Me.btnActualizaStock.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnActualizaStock.UseVisualStyleBackColor = True
        '
        'btnImportarVentas
        '
        Me.btnImportarVentas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImportarVentas.Image = CType(resources.GetObject("btnImportarVentas.Image"), System.Drawing.Image)
        Me.btnImportarVentas.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnImportarVentas.Location = New System.Drawing.Point(439, 93)
        Me.btnImportarVentas.Name = "btnImportarVentas"
        Me.btnImportarVentas.Size = New System.Drawing.Size(170, 61)
        Me.btnImportarVentas.TabIndex = 6
        Me.btnImportarVentas.Text = "IMPORTAR VENTAS"
        Me.btnImportarVentas.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnImportarVentas.UseVisualStyleBackColor = True
        '
        'BarraProg
        '
        Me.BarraProg.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarraProg.Location = New System.Drawing.Point(0, 274)
        Me.BarraProg.Name = "BarraProg"
        Me.BarraProg.Size = New System.Drawing.Size(629, 23)
        Me.BarraProg.TabIndex = 7
        '
        'btnExaminar
        '
        Me.btnExaminar.BackColor = System.Drawing.Color.White
        Me.btnExaminar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExaminar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExaminar.Location = New System.Drawing.Point(570, 41)
        Me.btnExaminar.Name = "btnExaminar"
        Me.btnExaminar.Size = New System.Drawing.Size(27, 21)
        Me.btnExaminar.TabIndex = 144
        Me.btnExaminar.Text = "..."
        Me.btnExaminar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExaminar.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(184, 13)
        Me.Label6.TabIndex = 146
        Me.Label6.Text = "Ruta Destino de las Imagenes:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(15, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(147, 15)
        Me.Label1.TabIndex = 148
        Me.Label1.Text = "Fecha Último Traspaso:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbFecha
        '
        Me.lbFecha.BackColor = System.Drawing.SystemColors.Info
        Me.lbFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFecha.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFecha.Location = New System.Drawing.Point(18, 56)
        Me.lbFecha.Name = "lbFecha"
        Me.lbFecha.Size = New System.Drawing.Size(201, 22)
        Me.lbFecha.TabIndex = 147
        Me.lbFecha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbEstado
        '
        Me.lbEstado.Location = New System.Drawing.Point(12, 256)
        Me.lbEstado.Name = "lbEstado"
        Me.lbEstado.Size = New System.Drawing.Size(608, 15)
        Me.lbEstado.TabIndex = 149
        Me.lbEstado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRuta
        '
        Me.lblRuta.Location = New System.Drawing.Point(6, 42)
        Me.lblRuta.Name = "lblRuta"
        Me.lblRuta.Size = New System.Drawing.Size(558, 21)
        Me.lblRuta.TabIndex = 150
        '
        'Guardar
        '
        Me.Guardar.FileName = "Backup"
        Me.Guardar.Filter = "Archivo SQL|*.sql"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbImagenesNuevasYModificadas)
        Me.GroupBox1.Controls.Add(Me.rbImagenesNuevas)
        Me.GroupBox1.Controls.Add(Me.rbTodasImagenes)
        Me.GroupBox1.Controls.Add(Me.lblRuta)
        Me.GroupBox1.Controls.Add(Me.btnExaminar)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 160)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(608, 93)
        Me.GroupBox1.TabIndex = 151
        Me.GroupBox1.TabStop = False
        '
        'ckExportarImagenes
        '
        Me.ckExportarImagenes.AutoSize = True
        Me.ckExportarImagenes.Location = New System.Drawing.Point(28, 160)
        Me.ckExportarImagenes.Name = "ckExportarImagenes"
        Me.ckExportarImagenes.Size = New System.Drawing.Size(136, 17)
        Me.ckExportarImagenes.TabIndex = 151
        Me.ckExportarImagenes.Text = "Exportar Imagenes"
        Me.ckExportarImagenes.UseVisualStyleBackColor = True
        '
        'rbTodasImagenes
        '
        Me.rbTodasImagenes.AutoSize = True
        Me.rbTodasImagenes.Checked = True
        Me.rbTodasImagenes.Location = New System.Drawing.Point(14, 69)
        Me.rbTodasImagenes.Name = "rbTodasImagenes"
        Me.rbTodasImagenes.Size = New System.Drawing.Size(59, 17)
        Me.rbTodasImagenes.TabIndex = 151
        Me.rbTodasImagenes.TabStop = True
        Me.rbTodasImagenes.Text = "Todas"
        Me.rbTodasImagenes.UseVisualStyleBackColor = True
        '
        'rbImagenesNuevas
        '
        Me.rbImagenesNuevas.AutoSize = True
        Me.rbImagenesNuevas.Location = New System.Drawing.Point(173, 69)
        Me.rbImagenesNuevas.Name = "rbImagenesNuevas"
        Me.rbImagenesNuevas.Size = New System.Drawing.Size(120, 17)
        Me.rbImagenesNuevas.TabIndex = 152
        Me.rbImagenesNuevas.Text = "Artículos Nuevos"
        Me.rbImagenesNuevas.UseVisualStyleBackColor = True
        '
        'rbImagenesNuevasYModificadas
        '
        Me.rbImagenesNuevasYModificadas.AutoSize = True
        Me.rbImagenesNuevasYModificadas.Location = New System.Drawing.Point(336, 69)
        Me.rbImagenesNuevasYModificadas.Name = "rbImagenesNuevasYModificadas"
        Me.rbImagenesNuevasYModificadas.Size = New System.Drawing.Size(144, 17)
        Me.rbImagenesNuevasYModificadas.TabIndex = 153
        Me.rbImagenesNuevasYModificadas.Text = "Artículos Modificados"
        Me.rbImagenesNuevasYModificadas.UseVisualStyleBackColor = True
        '
        'dlgInicio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(629, 297)
        Me.ControlBox = False
        Me.Controls.Add(Me.ckExportarImagenes)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lbEstado)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbFecha)
        Me.Controls.Add(Me.BarraProg)
        Me.Controls.Add(Me.btnImportarVentas)
        Me.Controls.Add(Me.btnActualizaStock)
        Me.Controls.Add(Me.btnArticulos)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "dlgInicio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TRASPASOS PRESTASHOP - GESTION COMERCIAL"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents MySQLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SQLServerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnArticulos As System.Windows.Forms.Button
    Friend WithEvents btnActualizaStock As System.Windows.Forms.Button
    Friend WithEvents btnImportarVentas As System.Windows.Forms.Button
    Friend WithEvents BarraProg As System.Windows.Forms.ProgressBar
    Friend WithEvents AbrirCarpeta As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents btnExaminar As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbFecha As System.Windows.Forms.Label
    Friend WithEvents lbEstado As System.Windows.Forms.Label
    Friend WithEvents lblRuta As System.Windows.Forms.TextBox
    Friend WithEvents Guardar As System.Windows.Forms.SaveFileDialog
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ckExportarImagenes As System.Windows.Forms.CheckBox
    Friend WithEvents rbTodasImagenes As System.Windows.Forms.RadioButton
    Friend WithEvents rbImagenesNuevas As System.Windows.Forms.RadioButton
    Friend WithEvents rbImagenesNuevasYModificadas As System.Windows.Forms.RadioButton
End Class
