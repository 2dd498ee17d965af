<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgConfigGeneral
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents tbConfiguracion As System.Windows.Forms.TabControl
    Friend WithEvents tpConfEtiquetas As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cbPuertoEtiq As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnCarpetas As System.Windows.Forms.Button
    Friend WithEvents txtRuta As System.Windows.Forms.TextBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtRutaEnvio As System.Windows.Forms.TextBox
    Friend WithEvents Abrir As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents txtRutaEnvio2 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnRutaAzkar As System.Windows.Forms.Button
    Friend WithEvents txtRutaAzkar As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents dgPaisesAzkar As System.Windows.Forms.DataGridView
    Friend WithEvents cNPais As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPais As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodigoAzkar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Abrir2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents txtRutaUbicaciones As System.Windows.Forms.TextBox
    Friend WithEvents rbPuerto As System.Windows.Forms.RadioButton
    Friend WithEvents Impresoras As System.Windows.Forms.PrintDialog
    Friend WithEvents cbImpresoraEtiquetas As System.Windows.Forms.ComboBox
    Friend WithEvents rbImpresora As System.Windows.Forms.RadioButton
    Friend WithEvents carpetas As System.Windows.Forms.FolderBrowserDialog
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgConfigGeneral))
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.tbConfiguracion = New System.Windows.Forms.TabControl()
        Me.tpConfEtiquetas = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.rbPuerto = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.txtRutaUbicaciones = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.txtRutaEnvio2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtRutaEnvio = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnCarpetas = New System.Windows.Forms.Button()
        Me.txtRuta = New System.Windows.Forms.TextBox()
        Me.cbPuertoEtiq = New System.Windows.Forms.ComboBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.dgPaisesAzkar = New System.Windows.Forms.DataGridView()
        Me.cNPais = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPais = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCodigoAzkar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnRutaAzkar = New System.Windows.Forms.Button()
        Me.txtRutaAzkar = New System.Windows.Forms.TextBox()
        Me.carpetas = New System.Windows.Forms.FolderBrowserDialog()
        Me.Abrir = New System.Windows.Forms.OpenFileDialog()
        Me.Abrir2 = New System.Windows.Forms.OpenFileDialog()
        Me.Impresoras = New System.Windows.Forms.PrintDialog()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rbImpresora = New System.Windows.Forms.RadioButton()
        Me.cbImpresoraEtiquetas = New System.Windows.Forms.ComboBox()
        Me.tbConfiguracion.SuspendLayout()
        Me.tpConfEtiquetas.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgPaisesAzkar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancelar
        '
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(471, 233)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(105, 30)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "Cancelar"
        '
        'btnAceptar
        '
        Me.btnAceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Location = New System.Drawing.Point(360, 233)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(105, 30)
        Me.btnAceptar.TabIndex = 1
        Me.btnAceptar.Text = "Aceptar"
        '
        'tbConfiguracion
        '
        Me.tbConfiguracion.Controls.Add(Me.tpConfEtiquetas)
        Me.tbConfiguracion.Controls.Add(Me.TabPage1)
        Me.tbConfiguracion.Location = New System.Drawing.Point(3, 3)
        Me.tbConfiguracion.Name = "tbConfiguracion"
        Me.tbConfiguracion.SelectedIndex = 0
        Me.tbConfiguracion.Size = New System.Drawing.Size(577, 224)
        Me.tbConfiguracion.TabIndex = 3
        '
        'tpConfEtiquetas
        '
        Me.tpConfEtiquetas.Controls.Add(Me.GroupBox4)
        Me.tpConfEtiquetas.Location = New System.Drawing.Point(4, 22)
        Me.tpConfEtiquetas.Name = "tpConfEtiquetas"
        Me.tpConfEtiquetas.Size = New System.Drawing.Size(569, 198)
        Me.tpConfEtiquetas.TabIndex = 3
        Me.tpConfEtiquetas.Text = "Configuracion Impresora Etiquetas"
        Me.tpConfEtiquetas.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rbPuerto)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Button3)
        Me.GroupBox4.Controls.Add(Me.txtRutaUbicaciones)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.Button2)
        Me.GroupBox4.Controls.Add(Me.txtRutaEnvio2)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.Button1)
        Me.GroupBox4.Controls.Add(Me.txtRutaEnvio)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.btnCarpetas)
        Me.GroupBox4.Controls.Add(Me.txtRuta)
        Me.GroupBox4.Controls.Add(Me.cbPuertoEtiq)
        Me.GroupBox4.Controls.Add(Me.cbImpresoraEtiquetas)
        Me.GroupBox4.Controls.Add(Me.rbImpresora)
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(5, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(558, 191)
        Me.GroupBox4.TabIndex = 8
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Configuración Puerto y Ruta de Etiquetas"
        '
        'rbPuerto
        '
        Me.rbPuerto.AutoSize = True
        Me.rbPuerto.Checked = True
        Me.rbPuerto.Location = New System.Drawing.Point(113, 48)
        Me.rbPuerto.Name = "rbPuerto"
        Me.rbPuerto.Size = New System.Drawing.Size(72, 17)
        Me.rbPuerto.TabIndex = 15
        Me.rbPuerto.TabStop = True
        Me.rbPuerto.Text = "Puerto:"
        Me.rbPuerto.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(9, 153)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(176, 20)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Ruta Etiquetas Ubicaciones:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button3
        '
        Me.Button3.ImageIndex = 0
        Me.Button3.ImageList = Me.ImageList1
        Me.Button3.Location = New System.Drawing.Point(520, 154)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(29, 21)
        Me.Button3.TabIndex = 13
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "folder.png")
        '
        'txtRutaUbicaciones
        '
        Me.txtRutaUbicaciones.Location = New System.Drawing.Point(188, 154)
        Me.txtRutaUbicaciones.Name = "txtRutaUbicaciones"
        Me.txtRutaUbicaciones.Size = New System.Drawing.Size(326, 21)
        Me.txtRutaUbicaciones.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(25, 127)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 20)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Ruta Etiquetas Envio 2:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Visible = False
        '
        'Button2
        '
        Me.Button2.ImageIndex = 0
        Me.Button2.ImageList = Me.ImageList1
        Me.Button2.Location = New System.Drawing.Point(520, 127)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(29, 22)
        Me.Button2.TabIndex = 10
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'txtRutaEnvio2
        '
        Me.txtRutaEnvio2.Location = New System.Drawing.Point(188, 128)
        Me.txtRutaEnvio2.Name = "txtRutaEnvio2"
        Me.txtRutaEnvio2.Size = New System.Drawing.Size(326, 21)
        Me.txtRutaEnvio2.TabIndex = 9
        Me.txtRutaEnvio2.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(44, 101)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(141, 20)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Ruta Etiquetas Envio:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button1
        '
        Me.Button1.ImageIndex = 0
        Me.Button1.ImageList = Me.ImageList1
        Me.Button1.Location = New System.Drawing.Point(520, 102)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(29, 19)
        Me.Button1.TabIndex = 7
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtRutaEnvio
        '
        Me.txtRutaEnvio.Location = New System.Drawing.Point(188, 102)
        Me.txtRutaEnvio.Name = "txtRutaEnvio"
        Me.txtRutaEnvio.Size = New System.Drawing.Size(326, 21)
        Me.txtRutaEnvio.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(182, 20)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Ruta Etiquetas Articulos:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCarpetas
        '
        Me.btnCarpetas.ImageIndex = 0
        Me.btnCarpetas.ImageList = Me.ImageList1
        Me.btnCarpetas.Location = New System.Drawing.Point(520, 76)
        Me.btnCarpetas.Name = "btnCarpetas"
        Me.btnCarpetas.Size = New System.Drawing.Size(29, 21)
        Me.btnCarpetas.TabIndex = 4
        Me.btnCarpetas.UseVisualStyleBackColor = True
        '
        'txtRuta
        '
        Me.txtRuta.Location = New System.Drawing.Point(188, 76)
        Me.txtRuta.Name = "txtRuta"
        Me.txtRuta.Size = New System.Drawing.Size(326, 21)
        Me.txtRuta.TabIndex = 3
        '
        'cbPuertoEtiq
        '
        Me.cbPuertoEtiq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPuertoEtiq.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPuertoEtiq.Items.AddRange(New Object() {"LPT1", "LPT2", "COM1", "COM2", "COM3", "COM4"})
        Me.cbPuertoEtiq.Location = New System.Drawing.Point(188, 47)
        Me.cbPuertoEtiq.Name = "cbPuertoEtiq"
        Me.cbPuertoEtiq.Size = New System.Drawing.Size(105, 21)
        Me.cbPuertoEtiq.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(569, 198)
        Me.TabPage1.TabIndex = 4
        Me.TabPage1.Text = "Etiquetados Especiales"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.btnRutaAzkar)
        Me.GroupBox1.Controls.Add(Me.txtRutaAzkar)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(5, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(561, 188)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Etiquetado Azkar"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dgPaisesAzkar)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 45)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(552, 137)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Codificación de Paises"
        '
        'dgPaisesAzkar
        '
        Me.dgPaisesAzkar.AllowUserToAddRows = False
        Me.dgPaisesAzkar.AllowUserToDeleteRows = False
        Me.dgPaisesAzkar.AllowUserToResizeRows = False
        Me.dgPaisesAzkar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPaisesAzkar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNPais, Me.cPais, Me.cCodigoAzkar})
        Me.dgPaisesAzkar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgPaisesAzkar.Location = New System.Drawing.Point(3, 17)
        Me.dgPaisesAzkar.Name = "dgPaisesAzkar"
        Me.dgPaisesAzkar.Size = New System.Drawing.Size(546, 117)
        Me.dgPaisesAzkar.TabIndex = 0
        '
        'cNPais
        '
        Me.cNPais.HeaderText = "NPais"
        Me.cNPais.Name = "cNPais"
        Me.cNPais.ReadOnly = True
        Me.cNPais.Visible = False
        '
        'cPais
        '
        Me.cPais.HeaderText = "País"
        Me.cPais.Name = "cPais"
        Me.cPais.ReadOnly = True
        Me.cPais.Width = 250
        '
        'cCodigoAzkar
        '
        Me.cCodigoAzkar.HeaderText = "Cod. Azkar"
        Me.cCodigoAzkar.MaxInputLength = 2
        Me.cCodigoAzkar.Name = "cCodigoAzkar"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(156, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Carpeta Aplicacion Azkar:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnRutaAzkar
        '
        Me.btnRutaAzkar.ImageIndex = 0
        Me.btnRutaAzkar.ImageList = Me.ImageList1
        Me.btnRutaAzkar.Location = New System.Drawing.Point(430, 20)
        Me.btnRutaAzkar.Name = "btnRutaAzkar"
        Me.btnRutaAzkar.Size = New System.Drawing.Size(29, 21)
        Me.btnRutaAzkar.TabIndex = 4
        Me.btnRutaAzkar.UseVisualStyleBackColor = True
        '
        'txtRutaAzkar
        '
        Me.txtRutaAzkar.Location = New System.Drawing.Point(168, 20)
        Me.txtRutaAzkar.Name = "txtRutaAzkar"
        Me.txtRutaAzkar.Size = New System.Drawing.Size(256, 21)
        Me.txtRutaAzkar.TabIndex = 3
        '
        'Abrir
        '
        Me.Abrir.Filter = "Archivos QLabel|*.cmd"
        '
        'Abrir2
        '
        Me.Abrir2.Filter = "Archivos de Texto|*.txt"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "NPais"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "País"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 250
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Cod. Azkar"
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'rbImpresora
        '
        Me.rbImpresora.AutoSize = True
        Me.rbImpresora.Location = New System.Drawing.Point(87, 21)
        Me.rbImpresora.Name = "rbImpresora"
        Me.rbImpresora.Size = New System.Drawing.Size(98, 17)
        Me.rbImpresora.TabIndex = 16
        Me.rbImpresora.Text = "Impresora:"
        Me.rbImpresora.UseVisualStyleBackColor = True
        '
        'cbImpresoraEtiquetas
        '
        Me.cbImpresoraEtiquetas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbImpresoraEtiquetas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbImpresoraEtiquetas.Location = New System.Drawing.Point(188, 20)
        Me.cbImpresoraEtiquetas.Name = "cbImpresoraEtiquetas"
        Me.cbImpresoraEtiquetas.Size = New System.Drawing.Size(361, 21)
        Me.cbImpresoraEtiquetas.TabIndex = 17
        Me.cbImpresoraEtiquetas.Visible = False
        '
        'dlgConfigGeneral
        '
        Me.AcceptButton = Me.btnAceptar
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancelar
        Me.ClientSize = New System.Drawing.Size(582, 275)
        Me.ControlBox = False
        Me.Controls.Add(Me.tbConfiguracion)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgConfigGeneral"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuración de Etiquetas"
        Me.tbConfiguracion.ResumeLayout(False)
        Me.tpConfEtiquetas.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dgPaisesAzkar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
