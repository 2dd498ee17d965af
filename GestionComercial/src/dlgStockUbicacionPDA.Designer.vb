<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgStockUbicacionPDA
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbAlmacenes = New System.Windows.Forms.ComboBox()
        Me.PanelUbicacion = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbAlturas = New System.Windows.Forms.ComboBox()
        Me.cmbHileras = New System.Windows.Forms.ComboBox()
        Me.cmbPasillos = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TablaArticulos = New System.Windows.Forms.DataGridView()
        Me.tmrBorrado = New System.Windows.Forms.Timer(Me.components)
        Me.btnCantidad = New System.Windows.Forms.Button()
        Me.btnUbicaciones = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTalla = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNLote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cStock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cStockM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMedida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.PanelUbicacion.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.TablaArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Almacen:"
        '
        'cmbAlmacenes
        '
        Me.cmbAlmacenes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlmacenes.FormattingEnabled = True
        Me.cmbAlmacenes.Location = New System.Drawing.Point(9, 13)
        Me.cmbAlmacenes.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.cmbAlmacenes.Name = "cmbAlmacenes"
        Me.cmbAlmacenes.Size = New System.Drawing.Size(210, 21)
        Me.cmbAlmacenes.TabIndex = 9
        '
        'PanelUbicacion
        '
        Me.PanelUbicacion.Controls.Add(Me.Label2)
        Me.PanelUbicacion.Controls.Add(Me.Label4)
        Me.PanelUbicacion.Controls.Add(Me.Label3)
        Me.PanelUbicacion.Controls.Add(Me.cmbAlturas)
        Me.PanelUbicacion.Controls.Add(Me.cmbHileras)
        Me.PanelUbicacion.Controls.Add(Me.cmbPasillos)
        Me.PanelUbicacion.Location = New System.Drawing.Point(-1, 31)
        Me.PanelUbicacion.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.PanelUbicacion.Name = "PanelUbicacion"
        Me.PanelUbicacion.Size = New System.Drawing.Size(236, 40)
        Me.PanelUbicacion.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 3)
        Me.Label2.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Pasillo:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(147, 3)
        Me.Label4.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Altura:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(76, 3)
        Me.Label3.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Hilera:"
        '
        'cmbAlturas
        '
        Me.cmbAlturas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlturas.FormattingEnabled = True
        Me.cmbAlturas.Location = New System.Drawing.Point(150, 16)
        Me.cmbAlturas.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.cmbAlturas.Name = "cmbAlturas"
        Me.cmbAlturas.Size = New System.Drawing.Size(70, 21)
        Me.cmbAlturas.TabIndex = 3
        '
        'cmbHileras
        '
        Me.cmbHileras.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHileras.FormattingEnabled = True
        Me.cmbHileras.Location = New System.Drawing.Point(76, 16)
        Me.cmbHileras.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.cmbHileras.Name = "cmbHileras"
        Me.cmbHileras.Size = New System.Drawing.Size(68, 21)
        Me.cmbHileras.TabIndex = 2
        '
        'cmbPasillos
        '
        Me.cmbPasillos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPasillos.FormattingEnabled = True
        Me.cmbPasillos.Location = New System.Drawing.Point(10, 16)
        Me.cmbPasillos.Margin = New System.Windows.Forms.Padding(7, 5, 7, 5)
        Me.cmbPasillos.Name = "cmbPasillos"
        Me.cmbPasillos.Size = New System.Drawing.Size(65, 21)
        Me.cmbPasillos.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cmbAlmacenes)
        Me.Panel1.Controls.Add(Me.PanelUbicacion)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(236, 74)
        Me.Panel1.TabIndex = 12
        '
        'TablaArticulos
        '
        Me.TablaArticulos.AllowUserToAddRows = False
        Me.TablaArticulos.AllowUserToDeleteRows = False
        Me.TablaArticulos.AllowUserToResizeRows = False
        Me.TablaArticulos.BackgroundColor = System.Drawing.Color.White
        Me.TablaArticulos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.TablaArticulos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNArticulo, Me.cReferencia, Me.cColor, Me.cTalla, Me.cNLote, Me.cStock, Me.cStockM, Me.cArticulo, Me.cMedida})
        Me.TablaArticulos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaArticulos.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.TablaArticulos.Location = New System.Drawing.Point(0, 74)
        Me.TablaArticulos.Name = "TablaArticulos"
        Me.TablaArticulos.ReadOnly = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.TablaArticulos.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.TablaArticulos.RowHeadersVisible = False
        Me.TablaArticulos.RowTemplate.Height = 14
        Me.TablaArticulos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TablaArticulos.Size = New System.Drawing.Size(236, 209)
        Me.TablaArticulos.TabIndex = 141
        '
        'tmrBorrado
        '
        Me.tmrBorrado.Interval = 1500
        '
        'btnCantidad
        '
        Me.btnCantidad.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnCantidad.Location = New System.Drawing.Point(0, 283)
        Me.btnCantidad.Name = "btnCantidad"
        Me.btnCantidad.Size = New System.Drawing.Size(236, 23)
        Me.btnCantidad.TabIndex = 143
        Me.btnCantidad.Text = "[Enter] Cantidad a mover"
        Me.btnCantidad.UseVisualStyleBackColor = True
        Me.btnCantidad.Visible = False
        '
        'btnUbicaciones
        '
        Me.btnUbicaciones.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnUbicaciones.Location = New System.Drawing.Point(0, 306)
        Me.btnUbicaciones.Name = "btnUbicaciones"
        Me.btnUbicaciones.Size = New System.Drawing.Size(236, 23)
        Me.btnUbicaciones.TabIndex = 142
        Me.btnUbicaciones.Text = "[#] Ver ubicaciones del Articulo"
        Me.btnUbicaciones.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 329)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(236, 26)
        Me.Panel2.TabIndex = 144
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(74, 23)
        Me.Button1.TabIndex = 144
        Me.Button1.Text = "[S] Salir "
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(156, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 23)
        Me.Button2.TabIndex = 145
        Me.Button2.Text = "[E] Mover Sel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = ">"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 45
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Ref"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 25
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn3.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 60
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn4.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Col."
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 35
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn5.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Tal."
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 35
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn6.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "St."
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 30
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn7.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn7.HeaderText = "Mov."
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 30
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Md."
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 20
        '
        'cNArticulo
        '
        Me.cNArticulo.FillWeight = 60.0!
        Me.cNArticulo.HeaderText = ">"
        Me.cNArticulo.Name = "cNArticulo"
        Me.cNArticulo.ReadOnly = True
        Me.cNArticulo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNArticulo.Visible = False
        Me.cNArticulo.Width = 45
        '
        'cReferencia
        '
        Me.cReferencia.FillWeight = 60.0!
        Me.cReferencia.HeaderText = "Ref."
        Me.cReferencia.Name = "cReferencia"
        Me.cReferencia.ReadOnly = True
        Me.cReferencia.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cReferencia.Width = 42
        '
        'cColor
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.cColor.DefaultCellStyle = DataGridViewCellStyle6
        Me.cColor.FillWeight = 60.0!
        Me.cColor.HeaderText = "Col."
        Me.cColor.Name = "cColor"
        Me.cColor.ReadOnly = True
        Me.cColor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cColor.Width = 42
        '
        'cTalla
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cTalla.DefaultCellStyle = DataGridViewCellStyle7
        Me.cTalla.FillWeight = 60.0!
        Me.cTalla.HeaderText = "Tal."
        Me.cTalla.Name = "cTalla"
        Me.cTalla.ReadOnly = True
        Me.cTalla.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cTalla.Width = 42
        '
        'cNLote
        '
        Me.cNLote.HeaderText = "Lot."
        Me.cNLote.Name = "cNLote"
        Me.cNLote.ReadOnly = True
        Me.cNLote.Width = 42
        '
        'cStock
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cStock.DefaultCellStyle = DataGridViewCellStyle8
        Me.cStock.FillWeight = 60.0!
        Me.cStock.HeaderText = "St."
        Me.cStock.Name = "cStock"
        Me.cStock.ReadOnly = True
        Me.cStock.Width = 38
        '
        'cStockM
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cStockM.DefaultCellStyle = DataGridViewCellStyle9
        Me.cStockM.HeaderText = "Mov."
        Me.cStockM.Name = "cStockM"
        Me.cStockM.ReadOnly = True
        Me.cStockM.Width = 38
        '
        'cArticulo
        '
        Me.cArticulo.FillWeight = 60.0!
        Me.cArticulo.HeaderText = "Artículo"
        Me.cArticulo.Name = "cArticulo"
        Me.cArticulo.ReadOnly = True
        Me.cArticulo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cArticulo.Width = 70
        '
        'cMedida
        '
        Me.cMedida.HeaderText = "Md."
        Me.cMedida.Name = "cMedida"
        Me.cMedida.ReadOnly = True
        Me.cMedida.Width = 20
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(75, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(80, 23)
        Me.Button3.TabIndex = 146
        Me.Button3.Text = "[E] Est Cant"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'dlgStockUbicacionPDA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(236, 355)
        Me.ControlBox = False
        Me.Controls.Add(Me.TablaArticulos)
        Me.Controls.Add(Me.btnCantidad)
        Me.Controls.Add(Me.btnUbicaciones)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Name = "dlgStockUbicacionPDA"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Mover Stock Ubicación"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelUbicacion.ResumeLayout(False)
        Me.PanelUbicacion.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.TablaArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbAlmacenes As System.Windows.Forms.ComboBox
    Friend WithEvents PanelUbicacion As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbAlturas As System.Windows.Forms.ComboBox
    Friend WithEvents cmbHileras As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPasillos As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TablaArticulos As System.Windows.Forms.DataGridView
    Friend WithEvents tmrBorrado As System.Windows.Forms.Timer
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnCantidad As System.Windows.Forms.Button
    Friend WithEvents btnUbicaciones As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cNArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNLote As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStockM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
