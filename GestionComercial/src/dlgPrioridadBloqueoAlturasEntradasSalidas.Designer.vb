<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgPrioridadBloqueoAlturasEntradasSalidas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgPrioridadBloqueoAlturasEntradasSalidas))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lbAlmacen = New System.Windows.Forms.Label()
        Me.lbPasillo = New System.Windows.Forms.Label()
        Me.lbHilera = New System.Windows.Forms.Label()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnBajarEntradas = New System.Windows.Forms.Button()
        Me.btnSubirEntradas = New System.Windows.Forms.Button()
        Me.dgEntradas = New System.Windows.Forms.DataGridView()
        Me.cAlturaEntrada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cBloqueoEntrada = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnBajarSalidas = New System.Windows.Forms.Button()
        Me.btnSubirSalidas = New System.Windows.Forms.Button()
        Me.dgSalidas = New System.Windows.Forms.DataGridView()
        Me.cAlturaSalida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cBloqueoSalida = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgEntradas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgSalidas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbAlmacen
        '
        Me.lbAlmacen.BackColor = System.Drawing.Color.AliceBlue
        Me.lbAlmacen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbAlmacen.ForeColor = System.Drawing.Color.Black
        Me.lbAlmacen.Location = New System.Drawing.Point(14, 72)
        Me.lbAlmacen.Name = "lbAlmacen"
        Me.lbAlmacen.Size = New System.Drawing.Size(358, 26)
        Me.lbAlmacen.TabIndex = 107
        Me.lbAlmacen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbPasillo
        '
        Me.lbPasillo.BackColor = System.Drawing.Color.AliceBlue
        Me.lbPasillo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbPasillo.ForeColor = System.Drawing.Color.Black
        Me.lbPasillo.Location = New System.Drawing.Point(384, 72)
        Me.lbPasillo.Name = "lbPasillo"
        Me.lbPasillo.Size = New System.Drawing.Size(61, 26)
        Me.lbPasillo.TabIndex = 108
        Me.lbPasillo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbHilera
        '
        Me.lbHilera.BackColor = System.Drawing.Color.AliceBlue
        Me.lbHilera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbHilera.ForeColor = System.Drawing.Color.Black
        Me.lbHilera.Location = New System.Drawing.Point(453, 72)
        Me.lbHilera.Name = "lbHilera"
        Me.lbHilera.Size = New System.Drawing.Size(61, 26)
        Me.lbHilera.TabIndex = 109
        Me.lbHilera.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(174, 392)
        Me.btnAceptar.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 33)
        Me.btnAceptar.TabIndex = 4
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(269, 392)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 33)
        Me.btnCancelar.TabIndex = 3
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnBajarEntradas)
        Me.GroupBox3.Controls.Add(Me.btnSubirEntradas)
        Me.GroupBox3.Controls.Add(Me.dgEntradas)
        Me.GroupBox3.Location = New System.Drawing.Point(14, 109)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(247, 274)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Entradas de Almacén"
        '
        'btnBajarEntradas
        '
        Me.btnBajarEntradas.Image = CType(resources.GetObject("btnBajarEntradas.Image"), System.Drawing.Image)
        Me.btnBajarEntradas.Location = New System.Drawing.Point(200, 61)
        Me.btnBajarEntradas.Name = "btnBajarEntradas"
        Me.btnBajarEntradas.Size = New System.Drawing.Size(35, 35)
        Me.btnBajarEntradas.TabIndex = 5
        Me.btnBajarEntradas.UseVisualStyleBackColor = True
        '
        'btnSubirEntradas
        '
        Me.btnSubirEntradas.Image = CType(resources.GetObject("btnSubirEntradas.Image"), System.Drawing.Image)
        Me.btnSubirEntradas.Location = New System.Drawing.Point(200, 20)
        Me.btnSubirEntradas.Name = "btnSubirEntradas"
        Me.btnSubirEntradas.Size = New System.Drawing.Size(35, 35)
        Me.btnSubirEntradas.TabIndex = 4
        Me.btnSubirEntradas.UseVisualStyleBackColor = True
        '
        'dgEntradas
        '
        Me.dgEntradas.AllowUserToAddRows = False
        Me.dgEntradas.AllowUserToDeleteRows = False
        Me.dgEntradas.AllowUserToResizeRows = False
        Me.dgEntradas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgEntradas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cAlturaEntrada, Me.cBloqueoEntrada})
        Me.dgEntradas.Location = New System.Drawing.Point(6, 20)
        Me.dgEntradas.Name = "dgEntradas"
        Me.dgEntradas.RowHeadersVisible = False
        Me.dgEntradas.RowHeadersWidth = 43
        Me.dgEntradas.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgEntradas.RowTemplate.Height = 30
        Me.dgEntradas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgEntradas.Size = New System.Drawing.Size(188, 245)
        Me.dgEntradas.TabIndex = 3
        '
        'cAlturaEntrada
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.cAlturaEntrada.DefaultCellStyle = DataGridViewCellStyle1
        Me.cAlturaEntrada.HeaderText = "Altura"
        Me.cAlturaEntrada.Name = "cAlturaEntrada"
        Me.cAlturaEntrada.ReadOnly = True
        Me.cAlturaEntrada.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cAlturaEntrada.Width = 80
        '
        'cBloqueoEntrada
        '
        Me.cBloqueoEntrada.FalseValue = "false"
        Me.cBloqueoEntrada.HeaderText = "Bloqueo"
        Me.cBloqueoEntrada.Name = "cBloqueoEntrada"
        Me.cBloqueoEntrada.TrueValue = "true"
        Me.cBloqueoEntrada.Width = 80
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnBajarSalidas)
        Me.GroupBox1.Controls.Add(Me.btnSubirSalidas)
        Me.GroupBox1.Controls.Add(Me.dgSalidas)
        Me.GroupBox1.Location = New System.Drawing.Point(267, 109)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(247, 274)
        Me.GroupBox1.TabIndex = 110
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Salidas de Almacén"
        '
        'btnBajarSalidas
        '
        Me.btnBajarSalidas.Image = CType(resources.GetObject("btnBajarSalidas.Image"), System.Drawing.Image)
        Me.btnBajarSalidas.Location = New System.Drawing.Point(201, 61)
        Me.btnBajarSalidas.Name = "btnBajarSalidas"
        Me.btnBajarSalidas.Size = New System.Drawing.Size(35, 35)
        Me.btnBajarSalidas.TabIndex = 8
        Me.btnBajarSalidas.UseVisualStyleBackColor = True
        '
        'btnSubirSalidas
        '
        Me.btnSubirSalidas.Image = CType(resources.GetObject("btnSubirSalidas.Image"), System.Drawing.Image)
        Me.btnSubirSalidas.Location = New System.Drawing.Point(201, 20)
        Me.btnSubirSalidas.Name = "btnSubirSalidas"
        Me.btnSubirSalidas.Size = New System.Drawing.Size(35, 35)
        Me.btnSubirSalidas.TabIndex = 7
        Me.btnSubirSalidas.UseVisualStyleBackColor = True
        '
        'dgSalidas
        '
        Me.dgSalidas.AllowUserToAddRows = False
        Me.dgSalidas.AllowUserToDeleteRows = False
        Me.dgSalidas.AllowUserToResizeRows = False
        Me.dgSalidas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgSalidas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cAlturaSalida, Me.cBloqueoSalida})
        Me.dgSalidas.Location = New System.Drawing.Point(7, 20)
        Me.dgSalidas.Name = "dgSalidas"
        Me.dgSalidas.RowHeadersVisible = False
        Me.dgSalidas.RowHeadersWidth = 43
        Me.dgSalidas.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgSalidas.RowTemplate.Height = 30
        Me.dgSalidas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgSalidas.Size = New System.Drawing.Size(188, 245)
        Me.dgSalidas.TabIndex = 6
        '
        'cAlturaSalida
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.cAlturaSalida.DefaultCellStyle = DataGridViewCellStyle2
        Me.cAlturaSalida.HeaderText = "Altura"
        Me.cAlturaSalida.Name = "cAlturaSalida"
        Me.cAlturaSalida.ReadOnly = True
        Me.cAlturaSalida.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cAlturaSalida.Width = 80
        '
        'cBloqueoSalida
        '
        Me.cBloqueoSalida.FalseValue = "false"
        Me.cBloqueoSalida.HeaderText = "Bloqueo"
        Me.cBloqueoSalida.Name = "cBloqueoSalida"
        Me.cBloqueoSalida.TrueValue = "true"
        Me.cBloqueoSalida.Width = 80
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 111
        Me.Label1.Text = "Almacén"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(381, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 112
        Me.Label2.Text = "Pasillo"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(450, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 113
        Me.Label3.Text = "Hilera"
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn1.HeaderText = "Altura"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn2.HeaderText = "Altura"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(11, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(505, 36)
        Me.Label4.TabIndex = 114
        Me.Label4.Text = "La prioridad por altura en entradas y salidas funciona si" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "se activa dicha opción en" & _
            " la configuración de la aplicación"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dlgPrioridadBloqueoAlturasEntradasSalidas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(529, 438)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.lbHilera)
        Me.Controls.Add(Me.lbPasillo)
        Me.Controls.Add(Me.lbAlmacen)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgPrioridadBloqueoAlturasEntradasSalidas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Prioridad y Bloqueo en Entradas y Salidas"
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.dgEntradas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgSalidas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbAlmacen As System.Windows.Forms.Label
    Friend WithEvents lbPasillo As System.Windows.Forms.Label
    Friend WithEvents lbHilera As System.Windows.Forms.Label
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dgEntradas As System.Windows.Forms.DataGridView
    Friend WithEvents btnSubirEntradas As System.Windows.Forms.Button
    Friend WithEvents btnBajarEntradas As System.Windows.Forms.Button
    Friend WithEvents btnBajarSalidas As System.Windows.Forms.Button
    Friend WithEvents btnSubirSalidas As System.Windows.Forms.Button
    Friend WithEvents dgSalidas As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAlturaEntrada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cBloqueoEntrada As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cAlturaSalida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cBloqueoSalida As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
