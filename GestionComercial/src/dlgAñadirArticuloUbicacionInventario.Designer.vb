<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgAñadirArticuloUbicacionInventario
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgAñadirArticuloUbicacionInventario))
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.pTallaColor = New System.Windows.Forms.Panel()
        Me.cbTalla = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbColor = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pNLote = New System.Windows.Forms.Panel()
        Me.txtNLote = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtReferencia = New System.Windows.Forms.TextBox()
        Me.btnBuscarArticulo = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbArticulo = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbAltura = New System.Windows.Forms.ComboBox()
        Me.cbAlmacen = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cbPasillo = New System.Windows.Forms.ComboBox()
        Me.cbHilera = New System.Windows.Forms.ComboBox()
        Me.GroupBox1.SuspendLayout()
        Me.pTallaColor.SuspendLayout()
        Me.pNLote.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(373, 176)
        Me.btnAceptar.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 33)
        Me.btnAceptar.TabIndex = 1
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(468, 176)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 33)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pTallaColor)
        Me.GroupBox1.Controls.Add(Me.pNLote)
        Me.GroupBox1.Controls.Add(Me.txtReferencia)
        Me.GroupBox1.Controls.Add(Me.btnBuscarArticulo)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.lbArticulo)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cbAltura)
        Me.GroupBox1.Controls.Add(Me.cbAlmacen)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.cbPasillo)
        Me.GroupBox1.Controls.Add(Me.cbHilera)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(541, 170)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'pTallaColor
        '
        Me.pTallaColor.Controls.Add(Me.cbTalla)
        Me.pTallaColor.Controls.Add(Me.Label1)
        Me.pTallaColor.Controls.Add(Me.cbColor)
        Me.pTallaColor.Controls.Add(Me.Label2)
        Me.pTallaColor.Location = New System.Drawing.Point(32, 62)
        Me.pTallaColor.Name = "pTallaColor"
        Me.pTallaColor.Size = New System.Drawing.Size(505, 26)
        Me.pTallaColor.TabIndex = 1
        '
        'cbTalla
        '
        Me.cbTalla.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTalla.FormattingEnabled = True
        Me.cbTalla.Location = New System.Drawing.Point(50, 2)
        Me.cbTalla.Name = "cbTalla"
        Me.cbTalla.Size = New System.Drawing.Size(176, 21)
        Me.cbTalla.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 296
        Me.Label1.Text = "Talla:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbColor
        '
        Me.cbColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbColor.FormattingEnabled = True
        Me.cbColor.Location = New System.Drawing.Point(286, 2)
        Me.cbColor.Name = "cbColor"
        Me.cbColor.Size = New System.Drawing.Size(209, 21)
        Me.cbColor.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(238, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 301
        Me.Label2.Text = "Color:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pNLote
        '
        Me.pNLote.Controls.Add(Me.txtNLote)
        Me.pNLote.Controls.Add(Me.Label3)
        Me.pNLote.Location = New System.Drawing.Point(19, 91)
        Me.pNLote.Name = "pNLote"
        Me.pNLote.Size = New System.Drawing.Size(239, 21)
        Me.pNLote.TabIndex = 2
        '
        'txtNLote
        '
        Me.txtNLote.Location = New System.Drawing.Point(63, 0)
        Me.txtNLote.Name = "txtNLote"
        Me.txtNLote.Size = New System.Drawing.Size(176, 20)
        Me.txtNLote.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 307
        Me.Label3.Text = "Nº Lote:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtReferencia
        '
        Me.txtReferencia.Location = New System.Drawing.Point(82, 14)
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Size = New System.Drawing.Size(176, 20)
        Me.txtReferencia.TabIndex = 0
        '
        'btnBuscarArticulo
        '
        Me.btnBuscarArticulo.BackColor = System.Drawing.Color.White
        Me.btnBuscarArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarArticulo.Image = CType(resources.GetObject("btnBuscarArticulo.Image"), System.Drawing.Image)
        Me.btnBuscarArticulo.Location = New System.Drawing.Point(496, 36)
        Me.btnBuscarArticulo.Name = "btnBuscarArticulo"
        Me.btnBuscarArticulo.Size = New System.Drawing.Size(31, 24)
        Me.btnBuscarArticulo.TabIndex = 306
        Me.btnBuscarArticulo.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(22, 41)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 13)
        Me.Label6.TabIndex = 305
        Me.Label6.Text = "Artículo:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 13)
        Me.Label5.TabIndex = 304
        Me.Label5.Text = "Referencia:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbArticulo
        '
        Me.lbArticulo.BackColor = System.Drawing.Color.LightYellow
        Me.lbArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbArticulo.Location = New System.Drawing.Point(82, 39)
        Me.lbArticulo.Margin = New System.Windows.Forms.Padding(0)
        Me.lbArticulo.Name = "lbArticulo"
        Me.lbArticulo.Size = New System.Drawing.Size(411, 20)
        Me.lbArticulo.TabIndex = 302
        Me.lbArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 299
        Me.Label4.Text = "Almacén:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbAltura
        '
        Me.cbAltura.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAltura.FormattingEnabled = True
        Me.cbAltura.Location = New System.Drawing.Point(452, 141)
        Me.cbAltura.Name = "cbAltura"
        Me.cbAltura.Size = New System.Drawing.Size(75, 21)
        Me.cbAltura.TabIndex = 6
        '
        'cbAlmacen
        '
        Me.cbAlmacen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAlmacen.FormattingEnabled = True
        Me.cbAlmacen.Location = New System.Drawing.Point(82, 116)
        Me.cbAlmacen.Name = "cbAlmacen"
        Me.cbAlmacen.Size = New System.Drawing.Size(445, 21)
        Me.cbAlmacen.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(29, 143)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 13)
        Me.Label8.TabIndex = 294
        Me.Label8.Text = "Pasillo:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(388, 143)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 15)
        Me.Label9.TabIndex = 298
        Me.Label9.Text = "Altura:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(210, 143)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 15)
        Me.Label10.TabIndex = 296
        Me.Label10.Text = "Hilera:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbPasillo
        '
        Me.cbPasillo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPasillo.FormattingEnabled = True
        Me.cbPasillo.Location = New System.Drawing.Point(82, 141)
        Me.cbPasillo.Name = "cbPasillo"
        Me.cbPasillo.Size = New System.Drawing.Size(75, 21)
        Me.cbPasillo.TabIndex = 4
        '
        'cbHilera
        '
        Me.cbHilera.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbHilera.FormattingEnabled = True
        Me.cbHilera.Location = New System.Drawing.Point(272, 141)
        Me.cbHilera.Name = "cbHilera"
        Me.cbHilera.Size = New System.Drawing.Size(75, 21)
        Me.cbHilera.TabIndex = 5
        '
        'dlgAñadirArticuloUbicacionInventario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(561, 215)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "dlgAñadirArticuloUbicacionInventario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Añadir Artículo a Ubicación"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pTallaColor.ResumeLayout(False)
        Me.pTallaColor.PerformLayout()
        Me.pNLote.ResumeLayout(False)
        Me.pNLote.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbAltura As System.Windows.Forms.ComboBox
    Friend WithEvents cbAlmacen As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbPasillo As System.Windows.Forms.ComboBox
    Friend WithEvents cbHilera As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbColor As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbTalla As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbArticulo As System.Windows.Forms.Label
    Friend WithEvents btnBuscarArticulo As System.Windows.Forms.Button
    Friend WithEvents txtReferencia As System.Windows.Forms.TextBox
    Friend WithEvents pTallaColor As System.Windows.Forms.Panel
    Friend WithEvents pNLote As System.Windows.Forms.Panel
    Friend WithEvents txtNLote As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
