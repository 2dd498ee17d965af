<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgSeleccionArticulosSincronizacion
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgSeleccionArticulosSincronizacion))
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.opFamilia = New System.Windows.Forms.RadioButton
        Me.opSubfamilia = New System.Windows.Forms.RadioButton
        Me.opCategoria = New System.Windows.Forms.RadioButton
        Me.opCalidad = New System.Windows.Forms.RadioButton
        Me.opTemporada = New System.Windows.Forms.RadioButton
        Me.lbRefCategoria = New System.Windows.Forms.Label
        Me.lbCategoria = New System.Windows.Forms.Label
        Me.btnBuscarCategoria = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lbRefArticulo = New System.Windows.Forms.Label
        Me.lbArticulo = New System.Windows.Forms.Label
        Me.btnBuscarArticulo = New System.Windows.Forms.Button
        Me.opArticulo = New System.Windows.Forms.RadioButton
        Me.opTodos = New System.Windows.Forms.RadioButton
        Me.lbRefTemporada = New System.Windows.Forms.Label
        Me.lbTemporada = New System.Windows.Forms.Label
        Me.btnBuscarTemporada = New System.Windows.Forms.Button
        Me.lbRefCalidad = New System.Windows.Forms.Label
        Me.lbCalidad = New System.Windows.Forms.Label
        Me.btnBuscarCalidad = New System.Windows.Forms.Button
        Me.lbRefSubFamilia = New System.Windows.Forms.Label
        Me.btnBuscarSubFamilia = New System.Windows.Forms.Button
        Me.lbSubFamilia = New System.Windows.Forms.Label
        Me.lbRefFamilia = New System.Windows.Forms.Label
        Me.btnBuscarFamilia = New System.Windows.Forms.Button
        Me.lbFamilia = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(564, 188)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 1
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(655, 188)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'opFamilia
        '
        Me.opFamilia.AutoSize = True
        Me.opFamilia.Location = New System.Drawing.Point(13, 34)
        Me.opFamilia.Name = "opFamilia"
        Me.opFamilia.Size = New System.Drawing.Size(65, 17)
        Me.opFamilia.TabIndex = 3
        Me.opFamilia.Text = "Familia"
        Me.opFamilia.UseVisualStyleBackColor = True
        '
        'opSubfamilia
        '
        Me.opSubfamilia.AutoSize = True
        Me.opSubfamilia.Location = New System.Drawing.Point(13, 57)
        Me.opSubfamilia.Name = "opSubfamilia"
        Me.opSubfamilia.Size = New System.Drawing.Size(85, 17)
        Me.opSubfamilia.TabIndex = 4
        Me.opSubfamilia.Text = "Subfamilia"
        Me.opSubfamilia.UseVisualStyleBackColor = True
        '
        'opCategoria
        '
        Me.opCategoria.AutoSize = True
        Me.opCategoria.Location = New System.Drawing.Point(13, 80)
        Me.opCategoria.Name = "opCategoria"
        Me.opCategoria.Size = New System.Drawing.Size(81, 17)
        Me.opCategoria.TabIndex = 5
        Me.opCategoria.Text = "Categoría"
        Me.opCategoria.UseVisualStyleBackColor = True
        '
        'opCalidad
        '
        Me.opCalidad.AutoSize = True
        Me.opCalidad.Location = New System.Drawing.Point(13, 103)
        Me.opCalidad.Name = "opCalidad"
        Me.opCalidad.Size = New System.Drawing.Size(68, 17)
        Me.opCalidad.TabIndex = 6
        Me.opCalidad.Text = "Calidad"
        Me.opCalidad.UseVisualStyleBackColor = True
        '
        'opTemporada
        '
        Me.opTemporada.AutoSize = True
        Me.opTemporada.Location = New System.Drawing.Point(13, 126)
        Me.opTemporada.Name = "opTemporada"
        Me.opTemporada.Size = New System.Drawing.Size(90, 17)
        Me.opTemporada.TabIndex = 7
        Me.opTemporada.Text = "Temporada"
        Me.opTemporada.UseVisualStyleBackColor = True
        '
        'lbRefCategoria
        '
        Me.lbRefCategoria.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefCategoria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefCategoria.Location = New System.Drawing.Point(106, 78)
        Me.lbRefCategoria.Name = "lbRefCategoria"
        Me.lbRefCategoria.Size = New System.Drawing.Size(102, 21)
        Me.lbRefCategoria.TabIndex = 266
        Me.lbRefCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbRefCategoria.Visible = False
        '
        'lbCategoria
        '
        Me.lbCategoria.BackColor = System.Drawing.SystemColors.Info
        Me.lbCategoria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCategoria.Location = New System.Drawing.Point(214, 78)
        Me.lbCategoria.Name = "lbCategoria"
        Me.lbCategoria.Size = New System.Drawing.Size(476, 21)
        Me.lbCategoria.TabIndex = 265
        Me.lbCategoria.Text = "<NINGUNA>"
        Me.lbCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbCategoria.Visible = False
        '
        'btnBuscarCategoria
        '
        Me.btnBuscarCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCategoria.Image = CType(resources.GetObject("btnBuscarCategoria.Image"), System.Drawing.Image)
        Me.btnBuscarCategoria.Location = New System.Drawing.Point(697, 78)
        Me.btnBuscarCategoria.Name = "btnBuscarCategoria"
        Me.btnBuscarCategoria.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarCategoria.TabIndex = 264
        Me.btnBuscarCategoria.TabStop = False
        Me.btnBuscarCategoria.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbRefArticulo)
        Me.GroupBox1.Controls.Add(Me.lbArticulo)
        Me.GroupBox1.Controls.Add(Me.btnBuscarArticulo)
        Me.GroupBox1.Controls.Add(Me.opArticulo)
        Me.GroupBox1.Controls.Add(Me.opTodos)
        Me.GroupBox1.Controls.Add(Me.lbRefTemporada)
        Me.GroupBox1.Controls.Add(Me.lbTemporada)
        Me.GroupBox1.Controls.Add(Me.btnBuscarTemporada)
        Me.GroupBox1.Controls.Add(Me.lbRefCalidad)
        Me.GroupBox1.Controls.Add(Me.lbCalidad)
        Me.GroupBox1.Controls.Add(Me.btnBuscarCalidad)
        Me.GroupBox1.Controls.Add(Me.lbRefSubFamilia)
        Me.GroupBox1.Controls.Add(Me.btnBuscarSubFamilia)
        Me.GroupBox1.Controls.Add(Me.lbSubFamilia)
        Me.GroupBox1.Controls.Add(Me.lbRefFamilia)
        Me.GroupBox1.Controls.Add(Me.btnBuscarFamilia)
        Me.GroupBox1.Controls.Add(Me.lbFamilia)
        Me.GroupBox1.Controls.Add(Me.lbRefCategoria)
        Me.GroupBox1.Controls.Add(Me.btnBuscarCategoria)
        Me.GroupBox1.Controls.Add(Me.opFamilia)
        Me.GroupBox1.Controls.Add(Me.lbCategoria)
        Me.GroupBox1.Controls.Add(Me.opSubfamilia)
        Me.GroupBox1.Controls.Add(Me.opCategoria)
        Me.GroupBox1.Controls.Add(Me.opTemporada)
        Me.GroupBox1.Controls.Add(Me.opCalidad)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(733, 180)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lbRefArticulo
        '
        Me.lbRefArticulo.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefArticulo.Location = New System.Drawing.Point(106, 147)
        Me.lbRefArticulo.Name = "lbRefArticulo"
        Me.lbRefArticulo.Size = New System.Drawing.Size(102, 21)
        Me.lbRefArticulo.TabIndex = 286
        Me.lbRefArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbRefArticulo.Visible = False
        '
        'lbArticulo
        '
        Me.lbArticulo.BackColor = System.Drawing.SystemColors.Info
        Me.lbArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbArticulo.Location = New System.Drawing.Point(214, 147)
        Me.lbArticulo.Name = "lbArticulo"
        Me.lbArticulo.Size = New System.Drawing.Size(476, 21)
        Me.lbArticulo.TabIndex = 285
        Me.lbArticulo.Text = "<NINGUNA>"
        Me.lbArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbArticulo.Visible = False
        '
        'btnBuscarArticulo
        '
        Me.btnBuscarArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarArticulo.Image = CType(resources.GetObject("btnBuscarArticulo.Image"), System.Drawing.Image)
        Me.btnBuscarArticulo.Location = New System.Drawing.Point(697, 147)
        Me.btnBuscarArticulo.Name = "btnBuscarArticulo"
        Me.btnBuscarArticulo.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarArticulo.TabIndex = 284
        Me.btnBuscarArticulo.TabStop = False
        Me.btnBuscarArticulo.Visible = False
        '
        'opArticulo
        '
        Me.opArticulo.AutoSize = True
        Me.opArticulo.Location = New System.Drawing.Point(13, 149)
        Me.opArticulo.Name = "opArticulo"
        Me.opArticulo.Size = New System.Drawing.Size(68, 17)
        Me.opArticulo.TabIndex = 283
        Me.opArticulo.Text = "Artículo"
        Me.opArticulo.UseVisualStyleBackColor = True
        '
        'opTodos
        '
        Me.opTodos.AutoSize = True
        Me.opTodos.Checked = True
        Me.opTodos.Location = New System.Drawing.Point(13, 12)
        Me.opTodos.Name = "opTodos"
        Me.opTodos.Size = New System.Drawing.Size(112, 17)
        Me.opTodos.TabIndex = 282
        Me.opTodos.TabStop = True
        Me.opTodos.Text = "Todos Artículos"
        Me.opTodos.UseVisualStyleBackColor = True
        '
        'lbRefTemporada
        '
        Me.lbRefTemporada.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefTemporada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefTemporada.Location = New System.Drawing.Point(106, 124)
        Me.lbRefTemporada.Name = "lbRefTemporada"
        Me.lbRefTemporada.Size = New System.Drawing.Size(102, 21)
        Me.lbRefTemporada.TabIndex = 279
        Me.lbRefTemporada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbRefTemporada.Visible = False
        '
        'lbTemporada
        '
        Me.lbTemporada.BackColor = System.Drawing.SystemColors.Info
        Me.lbTemporada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTemporada.Location = New System.Drawing.Point(214, 124)
        Me.lbTemporada.Name = "lbTemporada"
        Me.lbTemporada.Size = New System.Drawing.Size(476, 21)
        Me.lbTemporada.TabIndex = 278
        Me.lbTemporada.Text = "<NINGUNA>"
        Me.lbTemporada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbTemporada.Visible = False
        '
        'btnBuscarTemporada
        '
        Me.btnBuscarTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarTemporada.Image = CType(resources.GetObject("btnBuscarTemporada.Image"), System.Drawing.Image)
        Me.btnBuscarTemporada.Location = New System.Drawing.Point(697, 124)
        Me.btnBuscarTemporada.Name = "btnBuscarTemporada"
        Me.btnBuscarTemporada.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarTemporada.TabIndex = 277
        Me.btnBuscarTemporada.TabStop = False
        Me.btnBuscarTemporada.Visible = False
        '
        'lbRefCalidad
        '
        Me.lbRefCalidad.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefCalidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefCalidad.Location = New System.Drawing.Point(106, 101)
        Me.lbRefCalidad.Name = "lbRefCalidad"
        Me.lbRefCalidad.Size = New System.Drawing.Size(102, 21)
        Me.lbRefCalidad.TabIndex = 276
        Me.lbRefCalidad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbRefCalidad.Visible = False
        '
        'lbCalidad
        '
        Me.lbCalidad.BackColor = System.Drawing.SystemColors.Info
        Me.lbCalidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCalidad.Location = New System.Drawing.Point(214, 101)
        Me.lbCalidad.Name = "lbCalidad"
        Me.lbCalidad.Size = New System.Drawing.Size(476, 21)
        Me.lbCalidad.TabIndex = 275
        Me.lbCalidad.Text = "<NINGUNA>"
        Me.lbCalidad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbCalidad.Visible = False
        '
        'btnBuscarCalidad
        '
        Me.btnBuscarCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCalidad.Image = CType(resources.GetObject("btnBuscarCalidad.Image"), System.Drawing.Image)
        Me.btnBuscarCalidad.Location = New System.Drawing.Point(697, 101)
        Me.btnBuscarCalidad.Name = "btnBuscarCalidad"
        Me.btnBuscarCalidad.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarCalidad.TabIndex = 273
        Me.btnBuscarCalidad.TabStop = False
        Me.btnBuscarCalidad.Visible = False
        '
        'lbRefSubFamilia
        '
        Me.lbRefSubFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefSubFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefSubFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefSubFamilia.Location = New System.Drawing.Point(106, 55)
        Me.lbRefSubFamilia.Name = "lbRefSubFamilia"
        Me.lbRefSubFamilia.Size = New System.Drawing.Size(102, 21)
        Me.lbRefSubFamilia.TabIndex = 272
        Me.lbRefSubFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbRefSubFamilia.Visible = False
        '
        'btnBuscarSubFamilia
        '
        Me.btnBuscarSubFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarSubFamilia.Image = CType(resources.GetObject("btnBuscarSubFamilia.Image"), System.Drawing.Image)
        Me.btnBuscarSubFamilia.Location = New System.Drawing.Point(697, 55)
        Me.btnBuscarSubFamilia.Name = "btnBuscarSubFamilia"
        Me.btnBuscarSubFamilia.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarSubFamilia.TabIndex = 270
        Me.btnBuscarSubFamilia.TabStop = False
        Me.btnBuscarSubFamilia.Visible = False
        '
        'lbSubFamilia
        '
        Me.lbSubFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbSubFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbSubFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSubFamilia.Location = New System.Drawing.Point(214, 55)
        Me.lbSubFamilia.Name = "lbSubFamilia"
        Me.lbSubFamilia.Size = New System.Drawing.Size(476, 21)
        Me.lbSubFamilia.TabIndex = 271
        Me.lbSubFamilia.Text = "<NINGUNA>"
        Me.lbSubFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbSubFamilia.Visible = False
        '
        'lbRefFamilia
        '
        Me.lbRefFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefFamilia.Location = New System.Drawing.Point(106, 32)
        Me.lbRefFamilia.Name = "lbRefFamilia"
        Me.lbRefFamilia.Size = New System.Drawing.Size(102, 21)
        Me.lbRefFamilia.TabIndex = 269
        Me.lbRefFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbRefFamilia.Visible = False
        '
        'btnBuscarFamilia
        '
        Me.btnBuscarFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarFamilia.Image = CType(resources.GetObject("btnBuscarFamilia.Image"), System.Drawing.Image)
        Me.btnBuscarFamilia.Location = New System.Drawing.Point(697, 32)
        Me.btnBuscarFamilia.Name = "btnBuscarFamilia"
        Me.btnBuscarFamilia.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarFamilia.TabIndex = 267
        Me.btnBuscarFamilia.TabStop = False
        Me.btnBuscarFamilia.Visible = False
        '
        'lbFamilia
        '
        Me.lbFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFamilia.Location = New System.Drawing.Point(214, 32)
        Me.lbFamilia.Name = "lbFamilia"
        Me.lbFamilia.Size = New System.Drawing.Size(476, 21)
        Me.lbFamilia.TabIndex = 268
        Me.lbFamilia.Text = "<NINGUNA>"
        Me.lbFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbFamilia.Visible = False
        '
        'dlgSeleccionArticulosSincronizacion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(747, 221)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgSeleccionArticulosSincronizacion"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Selección de Datos"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents opFamilia As System.Windows.Forms.RadioButton
    Friend WithEvents opSubfamilia As System.Windows.Forms.RadioButton
    Friend WithEvents opCategoria As System.Windows.Forms.RadioButton
    Friend WithEvents opCalidad As System.Windows.Forms.RadioButton
    Friend WithEvents opTemporada As System.Windows.Forms.RadioButton
    Friend WithEvents lbRefCategoria As System.Windows.Forms.Label
    Friend WithEvents lbCategoria As System.Windows.Forms.Label
    Friend WithEvents btnBuscarCategoria As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbRefFamilia As System.Windows.Forms.Label
    Friend WithEvents btnBuscarFamilia As System.Windows.Forms.Button
    Friend WithEvents lbFamilia As System.Windows.Forms.Label
    Friend WithEvents lbRefSubFamilia As System.Windows.Forms.Label
    Friend WithEvents btnBuscarSubFamilia As System.Windows.Forms.Button
    Friend WithEvents lbSubFamilia As System.Windows.Forms.Label
    Friend WithEvents lbRefCalidad As System.Windows.Forms.Label
    Friend WithEvents lbCalidad As System.Windows.Forms.Label
    Friend WithEvents btnBuscarCalidad As System.Windows.Forms.Button
    Friend WithEvents lbRefTemporada As System.Windows.Forms.Label
    Friend WithEvents lbTemporada As System.Windows.Forms.Label
    Friend WithEvents btnBuscarTemporada As System.Windows.Forms.Button
    Friend WithEvents opTodos As System.Windows.Forms.RadioButton
    Friend WithEvents lbRefArticulo As System.Windows.Forms.Label
    Friend WithEvents lbArticulo As System.Windows.Forms.Label
    Friend WithEvents btnBuscarArticulo As System.Windows.Forms.Button
    Friend WithEvents opArticulo As System.Windows.Forms.RadioButton
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
End Class
